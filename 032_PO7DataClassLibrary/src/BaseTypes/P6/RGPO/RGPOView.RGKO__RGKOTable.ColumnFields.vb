' Declares the column schema of a model table nested in a partial model view. Each public
' read-only field is a typed ModelColumn built from three things: its column name, a default value
' and an empty filter array. The protected constructor names the table "RGKO__RGKO" and then calls
' AddColumns and InitClass. The fields use instance initializers, so Visual Basic builds every
' column object after the base constructor returns and before AddColumns runs. That order lets the
' later calls see all columns already in place.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO

    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGKO__RGKOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column here flagged with IsPKey = True. Like every other String
            ''' column in this class, its default is Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' Date is a structure and cannot be null, so Date columns default to the smallest Date
            ''' value, Date.MinValue. Code reading them must treat that value as the unset case,
            ''' because a null check never matches.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue, New ModelColumnFilter() {})
            ''' <summary>
            ''' Column names are passed as literal strings, umlauts included. Renaming a field
            ''' therefore does not change the name its column carries, and the two can drift apart.
            ''' </summary>
            Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
            Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
            Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
            Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
            Public ReadOnly FAKTNRColumn As New ModelColumn(Of String)("FAKTNR", Nothing, New ModelColumnFilter() {})
            Public ReadOnly KRZNAMEColumn As New ModelColumn(Of String)("KRZNAME", Nothing, New ModelColumnFilter() {})
            Public ReadOnly STATUSDATColumn As New ModelColumn(Of Date)("STATUSDAT", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly ADRSSZColumn As New ModelColumn(Of String)("ADRSSZ", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' Amount columns use Decimal with default 0D, so sums of them keep exact decimal
            ''' fractions. For example, 0.1D + 0.2D equals 0.3D exactly, while the same sum in
            ''' Double does not.
            ''' </summary>
            Public ReadOnly ANTEILColumn As New ModelColumn(Of Decimal)("ANTEIL", 0D, New ModelColumnFilter() {})
            Public ReadOnly RGDATUMColumn As New ModelColumn(Of Date)("RGDATUM", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly BUPERColumn As New ModelColumn(Of Date)("BUPER", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly BEZDATSEGColumn As New ModelColumn(Of String)("BEZDATSEG", Nothing, New ModelColumnFilter() {})
            Public ReadOnly MWSTPZColumn As New ModelColumn(Of Decimal)("MWSTPZ", 0D, New ModelColumnFilter() {})
            Public ReadOnly NETTOSTPFLColumn As New ModelColumn(Of Decimal)("NETTOSTPFL", 0D, New ModelColumnFilter() {})
            Public ReadOnly NETTOSTFREIColumn As New ModelColumn(Of Decimal)("NETTOSTFREI", 0D, New ModelColumnFilter() {})
            Public ReadOnly MWSTBETRAGColumn As New ModelColumn(Of Decimal)("MWSTBETRAG", 0D, New ModelColumnFilter() {})
            Public ReadOnly RGBETRAGColumn As New ModelColumn(Of Decimal)("RGBETRAG", 0D, New ModelColumnFilter() {})
            Public ReadOnly VORAUSZHLBTRColumn As New ModelColumn(Of Decimal)("VORAUSZHLBTR", 0D, New ModelColumnFilter() {})
            ''' <summary>
            ''' The OP-prefixed columns mirror NETTOSTPFL through VORAUSZHLBTR one for one. All of
            ''' them are Decimal with default 0D, so each pair can be added or compared without any
            ''' type conversion.
            ''' </summary>
            Public ReadOnly OPNETTOSTPFLColumn As New ModelColumn(Of Decimal)("OPNETTOSTPFL", 0D, New ModelColumnFilter() {})
            Public ReadOnly OPNETTOSTFREIColumn As New ModelColumn(Of Decimal)("OPNETTOSTFREI", 0D, New ModelColumnFilter() {})
            Public ReadOnly OPMWSTBETRAGColumn As New ModelColumn(Of Decimal)("OPMWSTBETRAG", 0D, New ModelColumnFilter() {})
            Public ReadOnly OPRGBETRAGColumn As New ModelColumn(Of Decimal)("OPRGBETRAG", 0D, New ModelColumnFilter() {})
            Public ReadOnly OPVORAUSZHLBTRColumn As New ModelColumn(Of Decimal)("OPVORAUSZHLBTR", 0D, New ModelColumnFilter() {})
            Public ReadOnly RGWÄHRSLColumn As New ModelColumn(Of String)("RGWÄHRSL", Nothing, New ModelColumnFilter() {})
            Public ReadOnly OPWÄHRSLColumn As New ModelColumn(Of String)("OPWÄHRSL", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' The rate and factor columns are Double with default 0.0, unlike the Decimal amounts.
            ''' Mixing them with an amount brings binary floating-point rounding into the result. An
            ''' unset rate stays 0.0, so any amount multiplied by it becomes zero.
            ''' </summary>
            Public ReadOnly RGKURSNACHEUROColumn As New ModelColumn(Of Double)("RGKURSNACHEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly RGKURSVONEUROColumn As New ModelColumn(Of Double)("RGKURSVONEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly RGFAKTORNACHEUROColumn As New ModelColumn(Of Double)("RGFAKTORNACHEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly RGFAKTORVONEUROColumn As New ModelColumn(Of Double)("RGFAKTORVONEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly ZHLFLLDATColumn As New ModelColumn(Of Date)("ZHLFLLDAT", Date.MinValue, New ModelColumnFilter() {})
            ''' <summary>
            ''' Integer columns default to 0. A row that never set one reads the same as a row that
            ''' stored 0 explicitly.
            ''' </summary>
            Public ReadOnly STORNIERTColumn As New ModelColumn(Of Integer)("STORNIERT", 0, New ModelColumnFilter() {})
            Public ReadOnly STORNOColumn As New ModelColumn(Of Integer)("STORNO", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' These two columns are Double with default 0.0, unlike the Integer columns around
            ''' them. Comparing them with an Integer widens the Integer to Double before the
            ''' comparison.
            ''' </summary>
            Public ReadOnly LZTPOSNRColumn As New ModelColumn(Of Double)("LZTPOSNR", 0.0, New ModelColumnFilter() {})
            Public ReadOnly RGPOSANZColumn As New ModelColumn(Of Double)("RGPOSANZ", 0.0, New ModelColumnFilter() {})
            Public ReadOnly OPERSTELLENColumn As New ModelColumn(Of Integer)("OPERSTELLEN", 0, New ModelColumnFilter() {})
            Public ReadOnly OPERSTELLTColumn As New ModelColumn(Of Integer)("OPERSTELLT", 0, New ModelColumnFilter() {})
            Public ReadOnly OPKYColumn As New ModelColumn(Of String)("OPKY", Nothing, New ModelColumnFilter() {})
            Public ReadOnly SUBSTARTColumn As New ModelColumn(Of String)("SUBSTART", Nothing, New ModelColumnFilter() {})
            Public ReadOnly SUBSTTEILColumn As New ModelColumn(Of String)("SUBSTTEIL", Nothing, New ModelColumnFilter() {})
            Public ReadOnly ISTTAXColumn As New ModelColumn(Of Integer)("ISTTAX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' The EXTRG columns repeat the typing of RGBETRAG, RGWÄHRSL and the four RG…EURO
            ''' columns: a Decimal amount, a String, then four Doubles. Changes to one group's types
            ''' likely need the same change in the other.
            ''' </summary>
            Public ReadOnly EXTRGBETRAGColumn As New ModelColumn(Of Decimal)("EXTRGBETRAG", 0D, New ModelColumnFilter() {})
            Public ReadOnly EXTRGWÄHRSLColumn As New ModelColumn(Of String)("EXTRGWÄHRSL", Nothing, New ModelColumnFilter() {})
            Public ReadOnly EXTRGKURSNACHEUROColumn As New ModelColumn(Of Double)("EXTRGKURSNACHEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly EXTRGKURSVONEUROColumn As New ModelColumn(Of Double)("EXTRGKURSVONEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly EXTRGFAKTNACHEUROColumn As New ModelColumn(Of Double)("EXTRGFAKTNACHEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly EXTRGFAKTVONEUROColumn As New ModelColumn(Of Double)("EXTRGFAKTVONEURO", 0.0, New ModelColumnFilter() {})
            Public ReadOnly MITRABATTColumn As New ModelColumn(Of Integer)("MITRABATT", 0, New ModelColumnFilter() {})
            Public ReadOnly ISTZTABRColumn As New ModelColumn(Of Integer)("ISTZTABR", 0, New ModelColumnFilter() {})
            Public ReadOnly ZTABRVONColumn As New ModelColumn(Of Date)("ZTABRVON", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly ZTABRBISColumn As New ModelColumn(Of Date)("ZTABRBIS", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly ISTUEBWColumn As New ModelColumn(Of Integer)("ISTUEBW", 0, New ModelColumnFilter() {})
            Public ReadOnly VORAUSZHLDATColumn As New ModelColumn(Of Date)("VORAUSZHLDAT", Date.MinValue, New ModelColumnFilter() {})
            Public ReadOnly ISTKNDCDRGColumn As New ModelColumn(Of Integer)("ISTKNDCDRG", 0, New ModelColumnFilter() {})
            Public ReadOnly GUTGESCHRIEBENColumn As New ModelColumn(Of Integer)("GUTGESCHRIEBEN", 0, New ModelColumnFilter() {})
            Public ReadOnly MAXPREISSTColumn As New ModelColumn(Of String)("MAXPREISST", Nothing, New ModelColumnFilter() {})
            Public ReadOnly ZTABRMANColumn As New ModelColumn(Of Integer)("ZTABRMAN", 0, New ModelColumnFilter() {})
            Public ReadOnly MANVERRECHNETColumn As New ModelColumn(Of Integer)("MANVERRECHNET", 0, New ModelColumnFilter() {})
            Public ReadOnly RABATTDEAKTIVIERENColumn As New ModelColumn(Of Integer)("RABATTDEAKTIVIEREN", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' RT_VERRBTR follows the Decimal-with-0D pattern of the other amount columns. The
            ''' underscore is part of the literal name string, not just the field name.
            ''' </summary>
            Public ReadOnly RT_VERRBTRColumn As New ModelColumn(Of Decimal)("RT_VERRBTR", 0D, New ModelColumnFilter() {})

            ''' <summary>
            ''' Being Protected, only this class and types derived from it can create an instance.
            ''' </summary>
            Protected Sub New()
                ' Passes the table name to ModelTable. This call completes before any of the
                ' column field initializers above run.
                MyBase.New("RGKO__RGKO")
                ' Runs only after all column fields exist, because Visual Basic executes field
                ' initializers between MyBase.New and the rest of the constructor. Moving column
                ' creation into this body after this line would give AddColumns fields that are
                ' still Nothing.
                AddColumns()
                ' Called last, so it runs after AddColumns has already seen every column. Swapping
                ' these two calls would reverse that order.
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
