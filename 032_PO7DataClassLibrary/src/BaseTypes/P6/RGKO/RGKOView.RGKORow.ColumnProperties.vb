' Exposes each column of an RGKO row as a typed property. Each property reads and writes through
' the row's generic Get and Set, using the matching column object held by the owning RGKOTable.
' Every accessor casts _container to RGKOTable on each call, so a row must belong to such a table
' before any property is used. No getter or setter here validates, converts or derives a value.
' Related columns, such as an amount and its OP or EXTRG counterpart, are stored separately, and
' nothing in these accessors keeps them in step.
Imports ObroFen.Fields
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.DataProviders

Namespace BaseTypes.P6.RGKO
Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGKOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class RGKORow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' DirectCast throws InvalidCastException when _container is another table type, and a
            ''' NullReferenceException follows when it is Nothing. The same cast is repeated in
            ''' every accessor below.
            ''' </summary>
            Public Property KRZNAME As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).KRZNAMEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).KRZNAMEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' DateTime is a value type, so this getter cannot hand back Nothing as a distinct
            ''' value; callers see whatever Get(Of DateTime) yields for the cell.
            ''' </summary>
            Public Property STATUSDAT As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, RGKOTable).STATUSDATColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, RGKOTable).STATUSDATColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' String column. Unlike the DateTime and numeric columns it can carry Nothing, and the
            ''' setter passes a Nothing value straight to Set.
            ''' </summary>
            Public Property ADRSSZ As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).ADRSSZColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).ADRSSZColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Decimal, so fractional values are held in base 10 exactly, unlike the Double columns
            ''' further down.
            ''' </summary>
            Public Property ANTEIL As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).ANTEILColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).ANTEILColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Another DateTime column, read and written through the same table cast as every other
            ''' property.
            ''' </summary>
            Public Property RGDATUM As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, RGKOTable).RGDATUMColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, RGKOTable).RGDATUMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Typed DateTime; no granularity is applied here, so the full value the caller assigns
            ''' is what gets passed to Set.
            ''' </summary>
            Public Property BUPER As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, RGKOTable).BUPERColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, RGKOTable).BUPERColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Held as String rather than DateTime, so no date parsing or checking happens in
            ''' either direction.
            ''' </summary>
            Public Property BEZDATSEG As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).BEZDATSEGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).BEZDATSEGColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Decimal like the amount columns; this accessor does not relate it to MWSTBETRAG or
            ''' any other column.
            ''' </summary>
            Public Property MWSTPZ As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).MWSTPZColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).MWSTPZColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' NETTOSTPFL and NETTOSTFREI are independent columns; setting one never changes the
            ''' other or RGBETRAG.
            ''' </summary>
            Public Property NETTOSTPFL As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).NETTOSTPFLColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).NETTOSTPFLColumn, value)
                End Set
            End Property


            Public Property NETTOSTFREI As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).NETTOSTFREIColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).NETTOSTFREIColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Written only by its own setter; no total is recomputed here when it changes.
            ''' </summary>
            Public Property MWSTBETRAG As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).MWSTBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).MWSTBETRAGColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Stored as given; nothing here checks it against the net and MWSTBETRAG columns.
            ''' </summary>
            Public Property RGBETRAG As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).RGBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).RGBETRAGColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Decimal amount; the DateTime column VORAUSZHLDAT further down is a separate column
            ''' and is set on its own.
            ''' </summary>
            Public Property VORAUSZHLBTR As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).VORAUSZHLBTRColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).VORAUSZHLBTRColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The OP-prefixed Decimal columns repeat the names and types of the five amounts
            ''' above; copying values between the two sets is left to callers.
            ''' </summary>
            Public Property OPNETTOSTPFL As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).OPNETTOSTPFLColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).OPNETTOSTPFLColumn, value)
                End Set
            End Property


            Public Property OPNETTOSTFREI As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).OPNETTOSTFREIColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).OPNETTOSTFREIColumn, value)
                End Set
            End Property


            Public Property OPMWSTBETRAG As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).OPMWSTBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).OPMWSTBETRAGColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Separate from RGBETRAG; reading one never falls back to the other.
            ''' </summary>
            Public Property OPRGBETRAG As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).OPRGBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).OPRGBETRAGColumn, value)
                End Set
            End Property


            Public Property OPVORAUSZHLBTR As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).OPVORAUSZHLBTRColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).OPVORAUSZHLBTRColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The identifier contains Ä, which Visual Basic accepts. Callers and the table's
            ''' RGWÄHRSLColumn member must use that exact spelling.
            ''' </summary>
            Public Property RGWÄHRSL As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).RGWÄHRSLColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).RGWÄHRSLColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' String like RGWÄHRSL and set independently of it.
            ''' </summary>
            Public Property OPWÄHRSL As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).OPWÄHRSLColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).OPWÄHRSLColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Double, not Decimal, so values are binary floating point and decimal fractions may
            ''' not round-trip exactly. Mixing it with the Decimal amounts needs an explicit
            ''' conversion under Option Strict.
            ''' </summary>
            Public Property RGKURSNACHEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).RGKURSNACHEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).RGKURSNACHEUROColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' A separate column from RGKURSNACHEURO; both must be written on their own, and
            ''' nothing here ties their values together.
            ''' </summary>
            Public Property RGKURSVONEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).RGKURSVONEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).RGKURSVONEUROColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The FAKTOR pair are two more independent Double columns beside the KURS pair.
            ''' </summary>
            Public Property RGFAKTORNACHEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).RGFAKTORNACHEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).RGFAKTORNACHEUROColumn, value)
                End Set
            End Property


            Public Property RGFAKTORVONEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).RGFAKTORVONEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).RGFAKTORVONEUROColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' DateTime column with the same value-type behaviour as STATUSDAT.
            ''' </summary>
            Public Property ZHLFLLDAT As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, RGKOTable).ZHLFLLDATColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, RGKOTable).ZHLFLLDATColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Integer columns like this one accept any Int32; no range, such as only 0 and 1, is
            ''' enforced by the accessor.
            ''' </summary>
            Public Property STORNIERT As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).STORNIERTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).STORNIERTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Independent of STORNIERT, with its own column and setter.
            ''' </summary>
            Public Property STORNO As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).STORNOColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).STORNOColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Typed Double. An Integer can be assigned through implicit widening, but reading into
            ''' an Integer needs an explicit conversion under Option Strict.
            ''' </summary>
            Public Property LZTPOSNR As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).LZTPOSNRColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).LZTPOSNRColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Also Double; nothing here links it to LZTPOSNR or to any count of child rows.
            ''' </summary>
            Public Property RGPOSANZ As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).RGPOSANZColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).RGPOSANZColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' OPERSTELLEN and OPERSTELLT are separate Integer columns; setting one leaves the
            ''' other unchanged.
            ''' </summary>
            Public Property OPERSTELLEN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).OPERSTELLENColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).OPERSTELLENColumn, value)
                End Set
            End Property


            Public Property OPERSTELLT As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).OPERSTELLTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).OPERSTELLTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Plain String column with no format check, unlike the PKEY values the row class
            ''' generates as GUIDs for new child rows.
            ''' </summary>
            Public Property OPKY As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).OPKYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).OPKYColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' SUBSTART and SUBSTTEIL are independent String columns.
            ''' </summary>
            Public Property SUBSTART As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).SUBSTARTColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).SUBSTARTColumn, value)
                End Set
            End Property


            Public Property SUBSTTEIL As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).SUBSTTEILColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).SUBSTTEILColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Integer column with no range check, like STORNIERT.
            ''' </summary>
            Public Property ISTTAX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).ISTTAXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).ISTTAXColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The EXTRG columns repeat the RG amount, currency code and rate columns with the same
            ''' types. They are stored separately and never computed from the RG values here.
            ''' </summary>
            Public Property EXTRGBETRAG As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).EXTRGBETRAGColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).EXTRGBETRAGColumn, value)
                End Set
            End Property


            Public Property EXTRGWÄHRSL As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).EXTRGWÄHRSLColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).EXTRGWÄHRSLColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Double like RGKURSNACHEURO, with the same rounding and conversion caveats.
            ''' </summary>
            Public Property EXTRGKURSNACHEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).EXTRGKURSNACHEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).EXTRGKURSNACHEUROColumn, value)
                End Set
            End Property


            Public Property EXTRGKURSVONEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).EXTRGKURSVONEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).EXTRGKURSVONEUROColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The name uses FAKT rather than FAKTOR, so the table member is
            ''' EXTRGFAKTNACHEUROColumn; the two spellings must stay in step.
            ''' </summary>
            Public Property EXTRGFAKTNACHEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).EXTRGFAKTNACHEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).EXTRGFAKTNACHEUROColumn, value)
                End Set
            End Property


            Public Property EXTRGFAKTVONEURO As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(_container, RGKOTable).EXTRGFAKTVONEUROColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(_container, RGKOTable).EXTRGFAKTVONEUROColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Integer column, independent of RABATTDEAKTIVIEREN further down.
            ''' </summary>
            Public Property MITRABATT As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).MITRABATTColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).MITRABATTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Integer column read and written on its own; ZTABRVON and ZTABRBIS below do not
            ''' depend on its value here.
            ''' </summary>
            Public Property ISTZTABR As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).ISTZTABRColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).ISTZTABRColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' No order between ZTABRVON and ZTABRBIS is checked, so either may be written first
            ''' and neither write is compared with the other.
            ''' </summary>
            Public Property ZTABRVON As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, RGKOTable).ZTABRVONColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, RGKOTable).ZTABRVONColumn, value)
                End Set
            End Property


            Public Property ZTABRBIS As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, RGKOTable).ZTABRBISColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, RGKOTable).ZTABRBISColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Integer column with no range check.
            ''' </summary>
            Public Property ISTUEBW As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).ISTUEBWColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).ISTUEBWColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' DateTime column set independently of VORAUSZHLBTR.
            ''' </summary>
            Public Property VORAUSZHLDAT As DateTime
                Get
                    Return Me.Get(Of DateTime)(DirectCast(_container, RGKOTable).VORAUSZHLDATColumn)
                End Get
                Set(value As DateTime)
                    Me.Set(Of DateTime)(DirectCast(_container, RGKOTable).VORAUSZHLDATColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' ISTKNDCDRG and GUTGESCHRIEBEN are separate Integer columns with no range check.
            ''' </summary>
            Public Property ISTKNDCDRG As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).ISTKNDCDRGColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).ISTKNDCDRGColumn, value)
                End Set
            End Property


            Public Property GUTGESCHRIEBEN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).GUTGESCHRIEBENColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).GUTGESCHRIEBENColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' String-typed despite sitting among numeric and flag-like columns, so callers do any
            ''' numeric conversion themselves.
            ''' </summary>
            Public Property MAXPREISST As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, RGKOTable).MAXPREISSTColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, RGKOTable).MAXPREISSTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' ZTABRMAN and MANVERRECHNET are separate Integer columns; neither setter touches the
            ''' other.
            ''' </summary>
            Public Property ZTABRMAN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).ZTABRMANColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).ZTABRMANColumn, value)
                End Set
            End Property


            Public Property MANVERRECHNET As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).MANVERRECHNETColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).MANVERRECHNETColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Independent of MITRABATT; the accessors do not stop both from holding nonzero values
            ''' at once.
            ''' </summary>
            Public Property RABATTDEAKTIVIEREN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, RGKOTable).RABATTDEAKTIVIERENColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, RGKOTable).RABATTDEAKTIVIERENColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Decimal like the other amounts, with table member RT_VERRBTRColumn. A new column
            ''' follows this same pattern, and the generic argument of Get and Set must match the
            ''' property's type.
            ''' </summary>
            Public Property RT_VERRBTR As Decimal
                Get
                    Return Me.Get(Of Decimal)(DirectCast(_container, RGKOTable).RT_VERRBTRColumn)
                End Get
                Set(value As Decimal)
                    Me.Set(Of Decimal)(DirectCast(_container, RGKOTable).RT_VERRBTRColumn, value)
                End Set
            End Property


        End Class

    End Class

End Class
End Namespace
