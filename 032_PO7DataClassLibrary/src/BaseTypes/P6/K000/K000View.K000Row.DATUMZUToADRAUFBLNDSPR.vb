' Gives typed read and write access to the fields of one K000 row, one property per column, and
' each property is a thin pass-through to the generic Get and Set inherited from
' ObroFen.Data.ModelRow. Every accessor casts the inherited _container field to K000Table, takes
' that table's column object of the same name with a Column suffix, and hands it to Get or Set
' together with the property's own type. The row must therefore sit in a K000Table before any
' property is touched. Nothing is cached or converted here: every read goes back through Get and
' every write goes straight to Set. The getter and setter of each property use the same type
' argument, so a type change has to be made in both places and in the declaration.
Namespace BaseTypes.P6.K000

    Partial Public Class K000View

        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class K000Table

            Inherits ObroFen.Data.Specialized.ModelTable

            ' Summary:
            '     Represents strongly named DataRow class.
            Partial Public Class K000Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>Datenübergang am</summary>
                Public Property DATUMZU() As DateTime
                    Get
                        ' The DirectCast runs on every access. A row whose _container is some
                        ' other table type throws InvalidCastException here. A _container of
                        ' Nothing casts to Nothing, and the DATUMZUColumn lookup on it then throws
                        ' NullReferenceException.
                        Return Me.Get(Of DateTime)(DirectCast(Me._container, K000Table).DATUMZUColumn)
                    End Get
                    Set(value As DateTime)
                        ' DateTime is a value type, so assigning Nothing to this property from VB
                        ' passes DateTime.MinValue to Set, not a null. This setter has no way to
                        ' say "no date".
                        Me.Set(Of DateTime)(DirectCast(Me._container, K000Table).DATUMZUColumn, value)
                    End Set
                End Property

                ''' <summary>Datenübergang von</summary>
                Public Property USERZU() As String
                    Get
                        ' The pattern is the same as for DATUMZU but typed String. The cast and
                        ' the USERZUColumn lookup are repeated on each call, because the row keeps
                        ' no reference to the column.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).USERZUColumn)
                    End Get
                    Set(value As String)
                        ' String is a reference type, so unlike the DateTime setter above, Nothing
                        ' reaches Set unchanged. Nothing and an empty string are two different
                        ' arguments to Set.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).USERZUColumn, value)
                    End Set
                End Property

                ''' <summary>Standort</summary>
                Public Property STANDORT() As String
                    Get
                        ' STANDORT has a column of its own, separate from the five STANDORTEL
                        ' slots further down. Reading or writing it never touches those slots.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STANDORTColumn)
                    End Get
                    Set(value As String)
                        ' The value is forwarded exactly as given, with no trimming or case
                        ' change: " A1 " reaches Set with both spaces.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STANDORTColumn, value)
                    End Set
                End Property

                ''' <summary>Stornoadresse</summary>
                Public Property STOADRS() As String
                    Get
                        ' Returns whatever Get(Of String) yields for STOADRSColumn. This accessor
                        ' adds no fallback or default of its own.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STOADRSColumn)
                    End Get
                    Set(value As String)
                        ' No check is made against INLANDSL or any other address column, so each
                        ' address field is written independently.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STOADRSColumn, value)
                    End Set
                End Property

                ''' <summary>Inlandsadresse</summary>
                Public Property INLANDSL() As String
                    Get
                        ' INLANDSL and STOADRS are separate String columns that share the same
                        ' accessor shape. Only the column object passed to Get differs.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).INLANDSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).INLANDSLColumn, value)
                    End Set
                End Property

                ''' <summary>Kautionsart kurz</summary>
                Public Property KAKENNAN() As String
                    Get
                        ' KAKENNAN and KAKENNAG are two independent columns. Writing one never
                        ' updates the other, so code that keeps them in step has to set both.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).KAKENNANColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).KAKENNANColumn, value)
                    End Set
                End Property

                ''' <summary>Kautionsart lang</summary>
                Public Property KAKENNAG() As String
                    Get
                        ' This is the long-form counterpart read from its own column,
                        ' KAKENNAGColumn.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).KAKENNAGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).KAKENNAGColumn, value)
                    End Set
                End Property

                ''' <summary>Verdienstorgan</summary>
                Public Property PATORGANW() As String
                    Get
                        ' PATORGANW is a plain String pass-through with no transformation of the
                        ' text returned by Get.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).PATORGANWColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).PATORGANWColumn, value)
                    End Set
                End Property

                ''' <summary>Behandlungsgebiet</summary>
                Public Property BRENGL() As Integer
                    Get
                        ' This is the first Integer column. Get is called with Integer, and the
                        ' property can never return Nothing because Integer is a value type.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).BRENGLColumn)
                    End Get
                    Set(value As Integer)
                        ' Assigning Nothing from VB stores 0, because Nothing converts to the
                        ' Integer default.
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).BRENGLColumn, value)
                    End Set
                End Property

                ''' <summary>Unterlagen in Englisch</summary>
                Public Property USENGL() As Integer
                    Get
                        ' USENGL follows the same Integer pattern as BRENGL but has its own
                        ' column. The two are read and written independently.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).USENGLColumn)
                    End Get
                    Set(value As Integer)
                        ' Any Integer from Integer.MinValue to Integer.MaxValue is forwarded; no
                        ' range is enforced in this setter.
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).USENGLColumn, value)
                    End Set
                End Property

                ''' <summary>Sprache modifizieren Text 01</summary>
                Public Property SPRSLEL01() As String
                    Get
                        ' This is slot 01 of five numbered SPRSLEL columns. The row has no indexer
                        ' such as SPRSLEL(n), so code looping over 1 to 5 has to map each number
                        ' to the matching property by name.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).SPRSLEL01Column)
                    End Get
                    Set(value As String)
                        ' Each numbered slot writes only its own column, so setting slot 02 leaves
                        ' slots 01 and 03 as they were.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).SPRSLEL01Column, value)
                    End Set
                End Property

                ''' <summary>Sprache modifizieren Text 02</summary>
                Public Property SPRSLEL02() As String
                    Get
                        ' Slot 02 reads SPRSLEL02Column. The column and property suffixes match,
                        ' so adding a slot means adding both the table column and a property pair
                        ' here.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).SPRSLEL02Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).SPRSLEL02Column, value)
                    End Set
                End Property

                ''' <summary>Sprache modifizieren Text 03</summary>
                Public Property SPRSLEL03() As String
                    Get
                        ' Slot 03 uses the same String pass-through, and its own Get call is made
                        ' per access.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).SPRSLEL03Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).SPRSLEL03Column, value)
                    End Set
                End Property

                ''' <summary>Sprache modifizieren Text 04</summary>
                Public Property SPRSLEL04() As String
                    Get
                        ' Slot 04 is read through SPRSLEL04Column with no relation to the other
                        ' slots enforced here.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).SPRSLEL04Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).SPRSLEL04Column, value)
                    End Set
                End Property

                ''' <summary>Sprache modifizieren Text 05</summary>
                Public Property SPRSLEL05() As String
                    Get
                        ' Slot 05 is the last SPRSLEL slot the row exposes. There is no SPRSLEL06
                        ' property.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).SPRSLEL05Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).SPRSLEL05Column, value)
                    End Set
                End Property

                ''' <summary>Standort modifizieren Text 01</summary>
                Public Property STANDORTEL01() As String
                    Get
                        ' The STANDORTEL group mirrors the SPRSLEL layout: five numbered String
                        ' slots, each with its own column and its own property pair.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STANDORTEL01Column)
                    End Get
                    Set(value As String)
                        ' Writing this slot changes neither STANDORT nor any other STANDORTEL
                        ' slot.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STANDORTEL01Column, value)
                    End Set
                End Property

                ''' <summary>Standort modifizieren Text 02</summary>
                Public Property STANDORTEL02() As String
                    Get
                        ' Slot 02 reads STANDORTEL02Column, and the suffix has to stay in step
                        ' with the column name on K000Table.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STANDORTEL02Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STANDORTEL02Column, value)
                    End Set
                End Property

                ''' <summary>Standort modifizieren Text 03</summary>
                Public Property STANDORTEL03() As String
                    Get
                        ' Slot 03 is a String pass-through like the other numbered slots.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STANDORTEL03Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STANDORTEL03Column, value)
                    End Set
                End Property

                ''' <summary>Standort modifizieren Text 04</summary>
                Public Property STANDORTEL04() As String
                    Get
                        ' Slot 04 is read per access, and nothing is cached between calls.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STANDORTEL04Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STANDORTEL04Column, value)
                    End Set
                End Property

                ''' <summary>Standort modifizieren Text 05</summary>
                Public Property STANDORTEL05() As String
                    Get
                        ' Slot 05 is the last STANDORTEL slot. There is no STANDORTEL06 property.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STANDORTEL05Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STANDORTEL05Column, value)
                    End Set
                End Property

                ''' <summary>Dateinummer R</summary>
                Public Property ADRLNG() As Double
                    Get
                        ' This column is typed Double, so whole numbers are exact only up to 2^53
                        ' = 9007199254740992. A stored 9007199254740993 reads back as
                        ' 9007199254740992.
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).ADRLNGColumn)
                    End Get
                    Set(value As Double)
                        ' Nothing becomes 0.0. NaN and the infinities are valid Double values and
                        ' are forwarded to Set like any other number.
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).ADRLNGColumn, value)
                    End Set
                End Property

                ''' <summary>Auf Belegung mit Dateinummer prüfen</summary>
                Public Property ADRAUFBMITLD() As Integer
                    Get
                        ' ADRAUFBMITLD is an Integer column. The getter returns Get's Integer
                        ' result directly, with no interpretation of its value.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ADRAUFBMITLDColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ADRAUFBMITLDColumn, value)
                    End Set
                End Property

                ''' <summary>ADRESSE ENTSP. EINGANG MIT KONTORRNR. BELEGEN (0-NICHT BELEGEN,1-BELEGEN)</summary>
                Public Property ADREING() As Integer
                    Get
                        ' The 0/1 codes in the summary are held as Integer. A test written as = 1
                        ' and one relying on conversion to Boolean differ for a stored 2: the
                        ' first is False, while CBool(2) is True.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ADREINGColumn)
                    End Get
                    Set(value As Integer)
                        ' Any Integer is forwarded, so 2 or -1 reaches Set unchanged. Assigning
                        ' Nothing stores 0, which is the first of the two documented codes.
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ADREINGColumn, value)
                    End Set
                End Property

                ''' <summary>Andresse entsp. Kontorrnr. belegen (0-nicht belegen, 1-belegen)</summary>
                Public Property ADRKONTR() As Integer
                    Get
                        ' ADRKONTR uses the same 0/1 Integer scheme as ADREING but has a separate
                        ' column, so the two flags can disagree.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ADRKONTRColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ADRKONTRColumn, value)
                    End Set
                End Property

                ''' <summary>Debitorenkonto oblig. (0-nicht oblig., 1-oblig.)</summary>
                Public Property DEBKTOOBL() As Integer
                    Get
                        ' DEBKTOOBL is an Integer 0/1 flag read through its own column. The
                        ' documented values are a convention for callers, not a type restriction.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).DEBKTOOBLColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).DEBKTOOBLColumn, value)
                    End Set
                End Property

                ''' <summary>Kredkontor oblig. (0-nicht oblig., 1-oblig.)</summary>
                Public Property KEDEBKREOBL() As Integer
                    Get
                        ' This flag is separate from DEBKTOOBL, so each of the two obligations is
                        ' read and written on its own.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).KEDEBKREOBLColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).KEDEBKREOBLColumn, value)
                    End Set
                End Property

                ''' <summary>Dateinummer U</summary>
                Public Property UZLNG() As Double
                    Get
                        ' UZLNG is Double like ADRLNG, so the same exactness limit of 2^53 for
                        ' whole numbers applies.
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).UZLNGColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).UZLNGColumn, value)
                    End Set
                End Property

                ''' <summary>Bilddatei Vorwahlmaske</summary>
                Public Property UZBLDVOR() As String
                    Get
                        ' UZBLDVOR and UZAUFBER are two String columns with identical accessor
                        ' code apart from the column object.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).UZBLDVORColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).UZBLDVORColumn, value)
                    End Set
                End Property

                ''' <summary>Bilddatei Aufbereitung Maske</summary>
                Public Property UZAUFBER() As String
                    Get
                        ' The value is returned as given by Get for UZAUFBERColumn, with no path
                        ' or name handling here.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).UZAUFBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).UZAUFBERColumn, value)
                    End Set
                End Property

                ''' <summary>VERTRETER PROBLEM(0:Nicht möglich,1:möglich)</summary>
                Public Property VERPROB() As Integer
                    Get
                        ' Per the summary, 0 is the "not possible" code, which is also what an
                        ' Integer that was never assigned holds.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).VERPROBColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).VERPROBColumn, value)
                    End Set
                End Property

                ''' <summary>FIRMA ANBIETER (1:Anbieter,2:Empfänger)</summary>
                Public Property FIRANBEA() As Integer
                    Get
                        ' FIRANBEA is an Integer column whose documented codes are 1 and 2.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).FIRANBEAColumn)
                    End Get
                    Set(value As Integer)
                        ' The setter forwards any Integer, so assigning Nothing stores 0, which is
                        ' neither of the two documented codes. Keeping to 1 and 2 is up to the
                        ' caller as far as this accessor goes.
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).FIRANBEAColumn, value)
                    End Set
                End Property

                ''' <summary>Statusübertragung (*)</summary>
                Public Property STATUSTX() As Integer
                    Get
                        ' STATUSTX is a plain Integer pass-through for STATUSTXColumn.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).STATUSTXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).STATUSTXColumn, value)
                    End Set
                End Property

                ''' <summary>Lagerort (3:Aktendaten)</summary>
                Public Property LAGORT() As Integer
                    Get
                        ' LAGORT is typed Integer, while IDENTLAGER further down is String, so
                        ' comparing the two needs a conversion: 3 and "3" are different types.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).LAGORTColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).LAGORTColumn, value)
                    End Set
                End Property

                ''' <summary>Neuanlage der Akte nur per Maske auswählbar (0:auswählbar,1:nicht)</summary>
                Public Property NEUAKTEPERMASKAUSW() As Integer
                    Get
                        ' The summary makes 0 the permissive value, so a row left at the Integer
                        ' default of 0 falls on the selectable side.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).NEUAKTEPERMASKAUSWColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).NEUAKTEPERMASKAUSWColumn, value)
                    End Set
                End Property

                ''' <summary>Auszahlung mit Prüftax (0:standard  1:nicht)</summary>
                Public Property PRÜFTAX() As Integer
                    Get
                        ' The property and its column name both contain the character Ü. A caller
                        ' has to write PRÜFTAX; a spelling such as PRUEFTAX does not bind.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).PRÜFTAXColumn)
                    End Get
                    Set(value As Integer)
                        ' The value is forwarded unchanged; the summary's 0 and 1 are not checked
                        ' here.
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).PRÜFTAXColumn, value)
                    End Set
                End Property

                ''' <summary>Runden bei der RG-Position ja oder nein</summary>
                Public Property RUNDRGPOS() As Decimal
                    Get
                        ' The type is Decimal even though the summary describes a yes/no choice,
                        ' so a test should compare numerically, as in = 1D. 1.0D and 1D compare
                        ' equal even though they carry different scales.
                        Return Me.Get(Of Decimal)(DirectCast(Me._container, K000Table).RUNDRGPOSColumn)
                    End Get
                    Set(value As Decimal)
                        ' Decimal keeps base-10 digits exactly, so 0.1D passed here stays 0.1
                        ' rather than becoming a binary approximation.
                        Me.Set(Of Decimal)(DirectCast(Me._container, K000Table).RUNDRGPOSColumn, value)
                    End Set
                End Property

                ''' <summary>Rechnungsstatus für allg.Tax (0: Kosten im Eigenanteil, 1: Kosten nicht im Eigenanteil)</summary>
                Public Property RGSTATUSALLG() As String
                    Get
                        ' The 0/1 codes are stored as String, so comparisons are textual: "1"
                        ' matches "1" but not "01" or " 1".
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).RGSTATUSALLGColumn)
                    End Get
                    Set(value As String)
                        ' Any text is forwarded, including Nothing, which differs from the
                        ' documented "0" and "1".
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).RGSTATUSALLGColumn, value)
                    End Set
                End Property

                ''' <summary>Rechnungsstatus für Tax (0: Taxkosten nicht im Eigenanteil, 1: Taxkosten im Eigenanteil)</summary>
                Public Property RGSTATUSTAX() As String
                    Get
                        ' Per the two summaries, code 0 points opposite ways here and in
                        ' RGSTATUSALLG: there 0 means the costs are in the Eigenanteil, here 0
                        ' means they are not.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).RGSTATUSTAXColumn)
                    End Get
                    Set(value As String)
                        ' This is a String setter like RGSTATUSALLG's, and the two columns are
                        ' written independently.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).RGSTATUSTAXColumn, value)
                    End Set
                End Property

                ''' <summary>Rechnungsnummer beim einfügen überprüfen (0:nein, 1:ja)</summary>
                Public Property RGNREINGEBBAR() As Integer
                    Get
                        ' RGNREINGEBBAR is an Integer 0/1 flag read through RGNREINGEBBARColumn.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).RGNREINGEBBARColumn)
                    End Get
                    Set(value As Integer)
                        ' Writing this flag does not change RGNRBEIENDG. The two rules are held in
                        ' separate columns.
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).RGNREINGEBBARColumn, value)
                    End Set
                End Property

                ''' <summary>Rechnungsnummer bei Beendigung der Akte (0:nein, 1:ja)</summary>
                Public Property RGNRBEIENDG() As Integer
                    Get
                        ' RGNRBEIENDG is an Integer flag, and any stored value, not only 0 or 1,
                        ' is returned unchanged.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).RGNRBEIENDGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).RGNRBEIENDGColumn, value)
                    End Set
                End Property

                ''' <summary>Dateiverweiss FIRNR 2 PMDT LNG2 MOFI RGER RGEX RGKO ADRS LSCH MOFI</summary>
                Public Property RGNRLNG() As Double
                    Get
                        ' RGNRLNG is typed Double like ADRLNG and UZLNG, with the same 2^53 limit
                        ' for exact whole numbers.
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).RGNRLNGColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).RGNRLNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The seven properties from MWSTSL to EUSTEUERID carry no summary, and each
                ''' follows the same cast-and-forward pattern with its own column. This one is
                ''' String.
                ''' </summary>
                Public Property MWSTSL() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).MWSTSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).MWSTSLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is Decimal, so sums stay exact in base 10: 0.1D + 0.2D equals 0.3D, whereas
                ''' the same sum in Double gives 0.30000000000000004.
                ''' </summary>
                Public Property MWSTPZ() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(Me._container, K000Table).MWSTPZColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(Me._container, K000Table).MWSTPZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The identifier contains Ä, as does the column name INLWÄHRSLColumn, and the two
                ''' have to match exactly for the code to compile.
                ''' </summary>
                Public Property INLWÄHRSL() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).INLWÄHRSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).INLWÄHRSLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' INLWÄHRKRZL is a separate String column from INLWÄHRSL. Setting one never fills
                ''' in the other.
                ''' </summary>
                Public Property INLWÄHRKRZL() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).INLWÄHRKRZLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).INLWÄHRKRZLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PARWÄHRSL and PARWÄHRKRZL form a second pair built like the INLWÄHR pair, each
                ''' with an independent column.
                ''' </summary>
                Public Property PARWÄHRSL() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).PARWÄHRSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).PARWÄHRSLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PARWÄHRKRZL is read through its own column with no link to PARWÄHRSL enforced
                ''' here.
                ''' </summary>
                Public Property PARWÄHRKRZL() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).PARWÄHRKRZLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).PARWÄHRKRZLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' EUSTEUERID is a String pass-through. The text is not checked or reformatted in
                ''' either direction.
                ''' </summary>
                Public Property EUSTEUERID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).EUSTEUERIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).EUSTEUERIDColumn, value)
                    End Set
                End Property

                ''' <summary>Ertragskennzeichen</summary>
                Public Property ERLKE() As String
                    Get
                        ' ERLKE is a String column. ERIMITRG below is a separate Integer flag, so
                        ' reading one says nothing about the other.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).ERLKEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).ERLKEColumn, value)
                    End Set
                End Property

                ''' <summary>Ertragskennzeichen Im Rechnungsanschrift übernehmen (0:nein, 1:ja)</summary>
                Public Property ERIMITRG() As Integer
                    Get
                        ' ERIMITRG is an Integer 0/1 flag, and any other Integer is returned as
                        ' stored.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ERIMITRGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ERIMITRGColumn, value)
                    End Set
                End Property

                ''' <summary>OVSUST Wechselkurse in Rechnung übertragen (0:nein, 1:ja)</summary>
                Public Property WKURSINRG() As Integer
                    Get
                        ' WKURSINRG is an Integer flag read through WKURSINRGColumn.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).WKURSINRGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).WKURSINRGColumn, value)
                    End Set
                End Property

                ''' <summary>Steuernummer/UstID, bei Steuernummer -> Finanzamt-Nr.+Steuer-Nr., bei UstID -> Land-Code+UstID-Nr. Beachte: In Haltung 10 RGEX gibt es Eintrag "UID"</summary>
                Public Property UIDBEATAX() As String
                    Get
                        ' Both formats described in the summary arrive as one String. This getter
                        ' neither splits off a prefix nor tells the two formats apart.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).UIDBEATAXColumn)
                    End Get
                    Set(value As String)
                        ' The whole string goes to Set as one value, and no format check happens
                        ' in this accessor.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).UIDBEATAXColumn, value)
                    End Set
                End Property

                ''' <summary>Ermittle Mehrsprachigkeit bei Posttexte f. Ausdr. (0:nein, 1:ja)</summary>
                Public Property ERMUMSPRO() As Integer
                    Get
                        ' ERMUMSPRO is an Integer 0/1 flag with the same handling as the other
                        ' flags in this row.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ERMUMSPROColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ERMUMSPROColumn, value)
                    End Set
                End Property

                ''' <summary>Aufbereitungsregeln bei Speichern löschen (Aufb.Datei ändert)</summary>
                Public Property AUFBREGSL() As String
                    Get
                        ' AUFBREGSL is a String column. AUFBREGSLTAX further down has a similar
                        ' name but is a different column.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).AUFBREGSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).AUFBREGSLColumn, value)
                    End Set
                End Property

                ''' <summary>Stand. Rechnungstyp (0=adressenbez 1=aktenbez normal  2=aktenbez anstoss 5=aktbez tax)</summary>
                Public Property STDRGTYP() As String
                    Get
                        ' The numeric codes in the summary are stored as String, so a test has to
                        ' compare text, as in = "5", not the number 5.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).STDRGTYPColumn)
                    End Get
                    Set(value As String)
                        ' Any text is forwarded. Codes not in the summary, such as "3", are not
                        ' rejected in this setter.
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).STDRGTYPColumn, value)
                    End Set
                End Property

                ''' <summary>Rechnungen in Laufwerk (0:in EDT, 1:im LW)</summary>
                Public Property RGSPEICH() As Integer
                    Get
                        ' RGSPEICH is an Integer code where the summary documents 0 and 1.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).RGSPEICHColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).RGSPEICHColumn, value)
                    End Set
                End Property

                ''' <summary>Beider Auszahlung Docfile übertragen(0:nein, 1:Docfile in IstBAsisEur, 2:Docfile im Text)</summary>
                Public Property DOCFILEMITUZ() As Integer
                    Get
                        ' This column has three documented codes, 0, 1 and 2, so code that treats
                        ' it as a two-way flag misses the third case.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).DOCFILEMITUZColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).DOCFILEMITUZColumn, value)
                    End Set
                End Property

                ''' <summary>Automatische Fremdbearbeiterkategorien</summary>
                Public Property FOBRAMT() As String
                    Get
                        ' The six FOBR properties share one summary but map to six separate
                        ' columns. A value written to FOBRAMT does not show up in FOBRANM.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).FOBRAMTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).FOBRAMTColumn, value)
                    End Set
                End Property

                ''' <summary>Automatische Fremdbearbeiterkategorien</summary>
                Public Property FOBRANM() As String
                    Get
                        ' FOBRANM is read from FOBRANMColumn only.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).FOBRANMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).FOBRANMColumn, value)
                    End Set
                End Property

                ''' <summary>Automatische Fremdbearbeiterkategorien</summary>
                Public Property FOBRBUC() As String
                    Get
                        ' FOBRBUC is the third column of the FOBR group, and it is independent of
                        ' the others.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).FOBRBUCColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).FOBRBUCColumn, value)
                    End Set
                End Property

                ''' <summary>Automatische Fremdbearbeiterkategorien</summary>
                Public Property FOBRKTX() As String
                    Get
                        ' FOBRKTX is a String pass-through like the rest of the FOBR group.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).FOBRKTXColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).FOBRKTXColumn, value)
                    End Set
                End Property

                ''' <summary>Automatische Fremdbearbeiterkategorien</summary>
                Public Property FOBRVTR() As String
                    Get
                        ' FOBRVTR is read through its own column, FOBRVTRColumn.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).FOBRVTRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).FOBRVTRColumn, value)
                    End Set
                End Property

                ''' <summary>Automatische Fremdbearbeiterkategorien</summary>
                Public Property FOBRWVZ() As String
                    Get
                        ' FOBRWVZ is the last of the six FOBR columns.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).FOBRWVZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).FOBRWVZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUTOWFST has no suffix and is a column of its own, separate from the six
                ''' suffixed AUTOWFSTC properties. Its numbering is not consecutive: C01, C11, C12,
                ''' C14, C16 and C18.
                ''' </summary>
                Public Property AUTOWFST() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTColumn, value)
                    End Set
                End Property

                ''' <summary>Kontravorschläge (Kasse Rechnungsnummer)</summary>
                Public Property AUTOWFSTC01() As Integer
                    Get
                        ' AUTOWFSTC01 is an Integer read through its own column. Changing it does
                        ' not affect AUTOWFST.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC01Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC01Column, value)
                    End Set
                End Property

                ''' <summary>Kontravorschläge (Vertreter)</summary>
                Public Property AUTOWFSTC16() As Integer
                    Get
                        ' C16 is reached only by name; there is no indexed access to the AUTOWFSTC
                        ' group.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC16Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC16Column, value)
                    End Set
                End Property

                ''' <summary>Kontravorschläge (Fremde Akte)</summary>
                Public Property AUTOWFSTC18() As Integer
                    Get
                        ' C18 is the highest-numbered AUTOWFSTC property on this row.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC18Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC18Column, value)
                    End Set
                End Property

                ''' <summary>Akteneigentümer bei "Übernahme von Vertreterakte" ändert.</summary>
                Public Property UZÄNDERBAR() As Integer
                    Get
                        ' The identifier contains Ä, matching UZÄNDERBARColumn on K000Table.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).UZÄNDERBARColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).UZÄNDERBARColumn, value)
                    End Set
                End Property

                ''' <summary>Geber/Fremd-Imp/Exp bei Taxrech. buchen für nat. Person.</summary>
                Public Property GEBINTAX() As Integer
                    Get
                        ' GEBINTAX and GEBINRG are two separate Integer flags, one per kind of
                        ' booking described in their summaries.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).GEBINTAXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).GEBINTAXColumn, value)
                    End Set
                End Property

                ''' <summary>Geber/Fremd-Imp/Exp bei Rechnungen buchen für nat. Pers.</summary>
                Public Property GEBINRG() As Integer
                    Get
                        ' Setting GEBINRG leaves GEBINTAX as it was, so the two booking paths can
                        ' be configured differently.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).GEBINRGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).GEBINRGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUFBREGSLTAX has no summary. It is a String column distinct from AUFBREGSL.
                ''' </summary>
                Public Property AUFBREGSLTAX() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).AUFBREGSLTAXColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).AUFBREGSLTAXColumn, value)
                    End Set
                End Property

                ''' <summary>Externe Doc im Aktenmodul wird nur lesend geöffnet f. Redaktion</summary>
                Public Property EXTDOCREADONLY() As Integer
                    Get
                        ' EXTDOCREADONLY is an Integer column, and no Boolean conversion happens
                        ' in this accessor.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).EXTDOCREADONLYColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).EXTDOCREADONLYColumn, value)
                    End Set
                End Property

                ''' <summary>Status ist EURATOM als Grundlage zur Kostenbrechnung (R)</summary>
                Public Property ISTBASISEUR() As Integer
                    Get
                        ' ISTBASISEUR is an Integer pass-through read per access.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ISTBASISEURColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ISTBASISEURColumn, value)
                    End Set
                End Property

                ''' <summary>Lizenz-Id in oxinfo für MPS</summary>
                Public Property LIZENZID() As String
                    Get
                        ' LIZENZID is a String column, and the value is returned without any
                        ' check.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).LIZENZIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).LIZENZIDColumn, value)
                    End Set
                End Property

                ''' <summary>Bezugsgröße summieren</summary>
                Public Property BEZUGSGRID() As String
                    Get
                        ' The name ends in ID but the column is typed String, so any text, not
                        ' only digits, is accepted and returned.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).BEZUGSGRIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).BEZUGSGRIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' MINBETRAUSZ is Decimal, whereas MINDESTAUSZ further down is Integer. The two
                ''' look alike but hold different numeric types.
                ''' </summary>
                Public Property MINBETRAUSZ() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(Me._container, K000Table).MINBETRAUSZColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(Me._container, K000Table).MINBETRAUSZColumn, value)
                    End Set
                End Property

                ''' <summary>Wenn Adresse nur mit UCASE speichern, in jederm Fall aufbereiten</summary>
                Public Property ADRAUFBLDUCASE() As Integer
                    Get
                        ' ADRAUFBLDUCASE is an Integer flag. Any case conversion the summary
                        ' describes is not done by this accessor.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ADRAUFBLDUCASEColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ADRAUFBLDUCASEColumn, value)
                    End Set
                End Property

                ''' <summary>Wenn Kontrerrfass enabled, Maximalbetrag für Prüfung</summary>
                Public Property ADRLNGKONTR() As Integer
                    Get
                        ' This column is Integer, so an amount with a fraction has to be converted
                        ' first. CInt uses banker's rounding: 1500.5 becomes 1500 and 1501.5
                        ' becomes 1502.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ADRLNGKONTRColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ADRLNGKONTRColumn, value)
                    End Set
                End Property

                ''' <summary>Listmax.-/min.-Definition in OLIGHT: 'MIN'=Summe; sonst MAX</summary>
                Public Property LISTMAX() As Double
                    Get
                        ' LISTMAX is typed Double and goes through the same Get call as the other
                        ' Double columns.
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).LISTMAXColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).LISTMAXColumn, value)
                    End Set
                End Property

                ''' <summary>Für die Hostmappe: Dateiverweiss für die zielmaske.'</summary>
                Public Property ALLGZHLZIEL() As Double
                    Get
                        ' ALLGZHLZIEL and TAXZHLZIEL share an almost identical summary and type
                        ' but are separate Double columns.
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).ALLGZHLZIELColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).ALLGZHLZIELColumn, value)
                    End Set
                End Property

                ''' <summary>Für die Hostmappe: Dateiverweiss für die zielmaske'</summary>
                Public Property TAXZHLZIEL() As Double
                    Get
                        ' TAXZHLZIEL is read through TAXZHLZIELColumn, independently of
                        ' ALLGZHLZIEL.
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).TAXZHLZIELColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).TAXZHLZIELColumn, value)
                    End Set
                End Property

                ''' <summary>Welche Buchungen werden als Beiträge gewertet.</summary>
                Public Property TRNBEIRGGRU() As String
                    Get
                        ' TRNBEIRGGRU is a String column, and its contents are passed through
                        ' without parsing.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).TRNBEIRGGRUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).TRNBEIRGGRUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' SECIDAMT1 and SECIDAMT2 have no summary. They are two String columns that differ
                ''' only in suffix.
                ''' </summary>
                Public Property SECIDAMT1() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).SECIDAMT1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).SECIDAMT1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' SECIDAMT2 is written and read independently of SECIDAMT1.
                ''' </summary>
                Public Property SECIDAMT2() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).SECIDAMT2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).SECIDAMT2Column, value)
                    End Set
                End Property

                ''' <summary>Identische Lagerort Nummer in FIDEWE</summary>
                Public Property IDENTLAGER() As String
                    Get
                        ' IDENTLAGER is typed String, unlike the Integer LAGORT, so leading zeros
                        ' such as "03" are kept here.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).IDENTLAGERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).IDENTLAGERColumn, value)
                    End Set
                End Property

                ''' <summary>Lieferant bei Nicht Planbelegungsadresse</summary>
                Public Property LIEFERANT() As String
                    Get
                        ' LIEFERANT is a String pass-through for LIEFERANTColumn.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).LIEFERANTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).LIEFERANTColumn, value)
                    End Set
                End Property

                ''' <summary>Zuweisung von archivierten Dokumenten immer ermöglichen</summary>
                Public Property DOVEKEINSTANDORT() As Integer
                    Get
                        ' DOVEKEINSTANDORT is an Integer flag, with the same Nothing-to-0
                        ' behaviour as the other Integer setters.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).DOVEKEINSTANDORTColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).DOVEKEINSTANDORTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUTOWFSTC11 has no summary but uses the same Integer pattern as the other
                ''' AUTOWFSTC properties.
                ''' </summary>
                Public Property AUTOWFSTC11() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC11Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC11Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUTOWFSTC12 is read through its own column.
                ''' </summary>
                Public Property AUTOWFSTC12() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC12Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC12Column, value)
                    End Set
                End Property

                ''' <summary>Tag</summary>
                Public Property MINDESTAUSZ() As Integer
                    Get
                        ' MINDESTAUSZ is an Integer, so it holds whole numbers only, unlike the
                        ' Decimal MINBETRAUSZ.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).MINDESTAUSZColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).MINDESTAUSZColumn, value)
                    End Set
                End Property

                ''' <summary>Kostenstelle für das Report QCCA_KONTIERUNGSBLATT für Aktendokumente</summary>
                Public Property KOSTENSTELLE() As String
                    Get
                        ' KOSTENSTELLE is a String column returned as stored.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).KOSTENSTELLEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).KOSTENSTELLEColumn, value)
                    End Set
                End Property

                ''' <summary>Adresse Generalbelegung v. E-Mail-Produkt (0 = egal, 1 = Logik belegen, 2 = Logik belegen+ändern, 3 = Logik nicht belegen+ändern)</summary>
                Public Property AGEBPKEYPRF() As Integer
                    Get
                        ' This column has four documented codes, 0 to 3, so a two-way test covers
                        ' only part of them.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AGEBPKEYPRFColumn)
                    End Get
                    Set(value As Integer)
                        ' Values outside 0 to 3 are forwarded unchanged.
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AGEBPKEYPRFColumn, value)
                    End Set
                End Property

                ''' <summary>Number of DRUTER printers</summary>
                Public Property DRUTERPRO() As Integer
                    Get
                        ' DRUTERPRO is documented as a count, while the three DRUTER columns after
                        ' it each name one printer. All four are Integer.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).DRUTERPROColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).DRUTERPROColumn, value)
                    End Set
                End Property

                ''' <summary>DRUTER printer for online documents</summary>
                Public Property DRUTERONL() As Integer
                    Get
                        ' Nothing in this accessor ties DRUTERONL to the range 1 to DRUTERPRO, so
                        ' the two can disagree.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).DRUTERONLColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).DRUTERONLColumn, value)
                    End Set
                End Property

                ''' <summary>DRUTER printer for direct printing</summary>
                Public Property DRUTERDIR() As Integer
                    Get
                        ' DRUTERDIR is an independent Integer column.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).DRUTERDIRColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).DRUTERDIRColumn, value)
                    End Set
                End Property

                ''' <summary>DRUTER printer for internet clients</summary>
                Public Property DRUTERDRU() As Integer
                    Get
                        ' DRUTERDRU is the last of the four DRUTER columns.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).DRUTERDRUColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).DRUTERDRUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' K08RUNDUNG is a Decimal column with no summary, so a value such as 0.05D is held
                ''' exactly.
                ''' </summary>
                Public Property K08RUNDUNG() As Decimal
                    Get
                        Return Me.Get(Of Decimal)(DirectCast(Me._container, K000Table).K08RUNDUNGColumn)
                    End Get
                    Set(value As Decimal)
                        Me.Set(Of Decimal)(DirectCast(Me._container, K000Table).K08RUNDUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The three K08KEINEAUSZ properties are separate String columns that differ only
                ''' in their last four letters.
                ''' </summary>
                Public Property K08KEINEAUSZADRS() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).K08KEINEAUSZADRSColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).K08KEINEAUSZADRSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' K08KEINEAUSZAKTE is read from its own column.
                ''' </summary>
                Public Property K08KEINEAUSZAKTE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).K08KEINEAUSZAKTEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).K08KEINEAUSZAKTEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' K08KEINEAUSZEFAB is the last of the three; setting it changes no other K08
                ''' column.
                ''' </summary>
                Public Property K08KEINEAUSZEFAB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).K08KEINEAUSZEFABColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).K08KEINEAUSZEFABColumn, value)
                    End Set
                End Property

                ''' <summary>G1 Optionale Gebühr 1DATEINUMMER VERWEIS ZUR GO (alle numerisch)</summary>
                Public Property LOPTGEBNR() As Integer
                    Get
                        ' LOPTGEBNR is an Integer column, so a number larger than Integer.MaxValue
                        ' (2147483647) cannot be stored through this property.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).LOPTGEBNRColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).LOPTGEBNRColumn, value)
                    End Set
                End Property

                ''' <summary>Hinbearbeitungszeit</summary>
                Public Property HINBEAZEIT() As Double
                    Get
                        ' HINBEAZEIT is a Double, so fractional values are allowed, unlike the
                        ' Integer columns.
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).HINBEAZEITColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).HINBEAZEITColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUTOWFSTC14 has no summary and is an Integer like the rest of the AUTOWFSTC
                ''' group.
                ''' </summary>
                Public Property AUTOWFSTC14() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC14Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).AUTOWFSTC14Column, value)
                    End Set
                End Property

                ''' <summary>Status als Buchungsdaten-Übertragung</summary>
                Public Property TAXERSTAKT() As String
                    Get
                        ' TAXERSTAKT opens the TAXERST group of five columns, four String and one
                        ' Double (TAXERSTDIFF).
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).TAXERSTAKTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).TAXERSTAKTColumn, value)
                    End Set
                End Property

                ''' <summary>Buchungsdaten-Übertragung von</summary>
                Public Property TAXERSTDATID() As String
                    Get
                        ' TAXERSTDATID is a String column read independently of TAXERSTAKT.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).TAXERSTDATIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).TAXERSTDATIDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TAXERSTDIFF has no summary. It is the only numeric column in the TAXERST group
                ''' and is typed Double.
                ''' </summary>
                Public Property TAXERSTDIFF() As Double
                    Get
                        Return Me.Get(Of Double)(DirectCast(Me._container, K000Table).TAXERSTDIFFColumn)
                    End Get
                    Set(value As Double)
                        Me.Set(Of Double)(DirectCast(Me._container, K000Table).TAXERSTDIFFColumn, value)
                    End Set
                End Property

                ''' <summary>Zusatzleistung Maßeinheit</summary>
                Public Property TAXERSTEINH() As String
                    Get
                        ' TAXERSTEINH is a String column, and no unit conversion happens here.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).TAXERSTEINHColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).TAXERSTEINHColumn, value)
                    End Set
                End Property

                ''' <summary>Zusatzleistung Rundung</summary>
                Public Property TAXERSTRND() As String
                    Get
                        ' TAXERSTRND is typed String even though K08RUNDUNG is Decimal, so the two
                        ' columns hold different representations.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).TAXERSTRNDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).TAXERSTRNDColumn, value)
                    End Set
                End Property

                ''' <summary>Terminausgang ist Ausgang</summary>
                Public Property TERUZOBL() As Integer
                    Get
                        ' TERUZOBL is an Integer flag read through TERUZOBLColumn.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).TERUZOBLColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).TERUZOBLColumn, value)
                    End Set
                End Property

                ''' <summary>Instanzenmulti. Instanzenpflege: Brengl bzw. Usengl --> Dateinummer U bzw. R</summary>
                Public Property INSTMUL() As String
                    Get
                        ' INSTMUL is a single String column. The relation its summary draws
                        ' between other columns is not enforced by any accessor here.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).INSTMULColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).INSTMULColumn, value)
                    End Set
                End Property

                ''' <summary>In Belegung Ein/Ausgang nur Bankadressen prüfen</summary>
                Public Property ADRONLBNK() As Integer
                    Get
                        ' ADRONLBNK is an Integer flag, and the stored value is returned
                        ' unchanged.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).ADRONLBNKColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).ADRONLBNKColumn, value)
                    End Set
                End Property

                ''' <summary>Wenn möglich Storto in der richtigen Akte buchen.</summary>
                Public Property STORTAUSAKTE() As Integer
                    Get
                        ' STORTAUSAKTE is an Integer flag that follows the same pass-through
                        ' pattern.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K000Table).STORTAUSAKTEColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, K000Table).STORTAUSAKTEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ADRAUFBLNDSPR has no summary. It is a String column and the last property on the
                ''' row.
                ''' </summary>
                Public Property ADRAUFBLNDSPR() As String
                    Get
                        ' This accessor follows the same cast-then-Get pattern as every other one,
                        ' so it depends just as much on _container being a K000Table.
                        Return Me.Get(Of String)(DirectCast(Me._container, K000Table).ADRAUFBLNDSPRColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, K000Table).ADRAUFBLNDSPRColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
