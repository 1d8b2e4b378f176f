' Gives each row of an RGPOView a typed, bindable property for each column of that view, so
' callers and data-bound controls can read and write row values by name instead of by column
' object. Every getter and setter follows one path: cast the row's _container to RGPOView, take
' the matching column object from it, and pass that column to the inherited Get(Of T) or Set(Of
' T), which do the storage and any type conversion. The row keeps no field values of its own. All
' state sits behind those inherited calls and the container's columns, so a row must belong to an
' RGPOView before any property here is used. The DisplayName attributes set the names that
' TypeDescriptor-based tools such as grids and property editors show. For each _VALUE/_VALUEDB
' pair those names differ from the property names.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGPORowView
            Inherits ModelRowView

            ''' <summary>
            ''' The attribute text is what PropertyDescriptor.DisplayName reports for this property.
            ''' Renaming the property leaves grid headers and other display-name lookups unchanged,
            ''' while changing the attribute string changes them.
            ''' </summary>
            <DisplayName("GRUID_VALUEQMODE")>
            Public Property GRUID_VALUEQMODE() As String
                Get
                    ' CType on _container throws InvalidCastException when the container is some
                    ' other view type. When the row has no container, CType yields Nothing and the
                    ' column access throws NullReferenceException. The getter has no fallback
                    ' value in either case.
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).GRUID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes go through the inherited Set(Of String) with the same column object
                    ' the getter reads. A value set here is therefore what the next read of this
                    ' property passes through Get(Of String).
                    Me.Set(Of String)(CType(Me._container, RGPOView).GRUID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The code name and the shown name are swapped here. MAGEKY_VALUE is displayed as
            ''' MAGEKY_DESC, while MAGEKY_VALUEDB below is displayed as plain MAGEKY. A grid column
            ''' headed MAGEKY is therefore bound to MAGEKY_VALUEDB, not to this property.
            ''' </summary>
            <DisplayName("MAGEKY_DESC")>
            Public Property MAGEKY_VALUE() As String
                Get
                    ' This getter reads MAGEKY_VALUEColumn, a separate column object from
                    ' MAGEKY_VALUEDBColumn. The two properties can hold different text for the
                    ' same row, and nothing here copies a change from one to the other.
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property carries the shorter display name MAGEKY. A lookup that matches on
            ''' DisplayName, for example over TypeDescriptor.GetProperties, finds this property for
            ''' "MAGEKY". A lookup by Name needs "MAGEKY_VALUEDB".
            ''' </summary>
            <DisplayName("MAGEKY")>
            Public Property MAGEKY_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE members keep their property names
            ''' as display names. In each group, only the _VALUE and _VALUEDB members are renamed
            ''' for display.
            ''' </summary>
            <DisplayName("MAGEKY_VALUEFIC")>
            Public Property MAGEKY_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like the rest of the MAGEKY group, this is a plain String. Nothing here parses or
            ''' checks its content, so whatever text the caller assigns reaches Set(Of String)
            ''' unchanged.
            ''' </summary>
            <DisplayName("MAGEKY_VALUEINFOCONDPARAM")>
            Public Property MAGEKY_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("MAGEKY_VALUEQMODE")>
            Public Property MAGEKY_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGEKY_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' From here on, the MAGE__MAGE_ properties each map one column with no _VALUE/_VALUEDB
            ''' pairing, and each display name equals its property name.
            ''' </summary>
            <DisplayName("MAGE__MAGE_AMTAZ")>
            Public Property MAGE__MAGE_AMTAZ() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_AMTAZColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_AMTAZColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike its neighbours, this property is typed Decimal. Decimal stores base-10 digits
            ''' exactly, so setting 1234.56 reads back as 1234.56 with no binary rounding, and sums
            ''' and equality tests on it stay exact.
            ''' </summary>
            <DisplayName("MAGE__MAGE_AMTBETRAGGES")>
            Public Property MAGE__MAGE_AMTBETRAGGES() As Decimal
                Get
                    ' Get(Of Decimal) returns a non-nullable Decimal, so this property never hands
                    ' Nothing to its caller. An empty cell comes back as whatever Decimal Get
                    ' produces for it.
                    Return Me.Get(Of Decimal)(CType(Me._container, RGPOView).MAGE__MAGE_AMTBETRAGGESColumn)
                End Get
                Set(ByVal value As Decimal)
                    Me.Set(Of Decimal)(CType(Me._container, RGPOView).MAGE__MAGE_AMTBETRAGGESColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' A VB Date is System.DateTime. Comparing one to Nothing compares it to Date.MinValue
            ''' (1 January 0001, 00:00), so row.MAGE__MAGE_AMTQUIDAT = Nothing is True only for that
            ''' exact value.
            ''' </summary>
            <DisplayName("MAGE__MAGE_AMTQUIDAT")>
            Public Property MAGE__MAGE_AMTQUIDAT() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_AMTQUIDATColumn)
                End Get
                Set(ByVal value As Date)
                    ' Set(Of Date) receives the full DateTime, time of day included. Nothing here
                    ' strips the time, so a value of 14:30 on some day is passed on with the 14:30
                    ' still in it.
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_AMTQUIDATColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_AMTZHLDAT")>
            Public Property MAGE__MAGE_AMTZHLDAT() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_AMTZHLDATColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_AMTZHLDATColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This flag-like column is typed Integer, not Boolean. Under Option Strict Off,
            ''' assigning True converts to -1 and False to 0, so a caller that passes a Boolean
            ''' stores -1, not 1.
            ''' </summary>
            <DisplayName("MAGE__MAGE_AUSDIREKT")>
            Public Property MAGE__MAGE_AUSDIREKT() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_AUSDIREKTColumn)
                End Get
                Set(ByVal value As Integer)
                    ' The value passes to Set(Of Integer) unchecked, so any Integer, negative or
                    ' large, is handed on. No range is enforced at this level.
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_AUSDIREKTColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_AUSRECH")>
            Public Property MAGE__MAGE_AUSRECH() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_AUSRECHColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_AUSRECHColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_AUSTAX")>
            Public Property MAGE__MAGE_AUSTAX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_AUSTAXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_AUSTAXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' A free-text String column. Nothing here trims or limits its length, so the text the
            ''' caller gives, including leading or trailing spaces, is what Set(Of String) receives.
            ''' </summary>
            <DisplayName("MAGE__MAGE_BEMERKUNG")>
            Public Property MAGE__MAGE_BEMERKUNG() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_BEMERKUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_BEMERKUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The three DATUMÄN columns (1 to 3) and the three USERÄN columns further down are six
            ''' separate columns. No code here links them, so setting one does not shift, copy or
            ''' clear any of the others.
            ''' </summary>
            <DisplayName("MAGE__MAGE_DATUMÄN1")>
            Public Property MAGE__MAGE_DATUMÄN1() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    ' Only the column for DATUMÄN1 is written here. Keeping a matching USERÄN1
                    ' value in step is left to whoever calls this setter.
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMÄN1Column, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_DATUMÄN2")>
            Public Property MAGE__MAGE_DATUMÄN2() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMÄN2Column, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_DATUMÄN3")>
            Public Property MAGE__MAGE_DATUMÄN3() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMÄN3Column, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_DATUMZU")>
            Public Property MAGE__MAGE_DATUMZU() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FREIGABEDAT is a Date and the FREIGABEUID property after it is a String. They are
            ''' separate columns, so writing one leaves the other as it was.
            ''' </summary>
            <DisplayName("MAGE__MAGE_FREIGABEDAT")>
            Public Property MAGE__MAGE_FREIGABEDAT() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_FREIGABEDATColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_FREIGABEDATColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_FREIGABEUID")>
            Public Property MAGE__MAGE_FREIGABEUID() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_FREIGABEUIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_FREIGABEUIDColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_GEPFLLDAT")>
            Public Property MAGE__MAGE_GEPFLLDAT() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_GEPFLLDATColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_GEPFLLDATColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ISMUSTERMASKE is an Integer, so a test written as If row.MAGE__MAGE_ISMUSTERMASKE
            ''' Then relies on VB's numeric-to-Boolean conversion. That conversion treats every
            ''' non-zero value, including -1 and 2, as True.
            ''' </summary>
            <DisplayName("MAGE__MAGE_ISMUSTERMASKE")>
            Public Property MAGE__MAGE_ISMUSTERMASKE() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_ISMUSTERMASKEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_ISMUSTERMASKEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' MUSTERBEZEICHNUNG is a String column read and written independently of the Integer
            ''' ISMUSTERMASKE above. No code here keeps the two consistent with each other.
            ''' </summary>
            <DisplayName("MAGE__MAGE_MUSTERBEZEICHNUNG")>
            Public Property MAGE__MAGE_MUSTERBEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_MUSTERBEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_MUSTERBEZEICHNUNGColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_OPKOKY")>
            Public Property MAGE__MAGE_OPKOKY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_OPKOKYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_OPKOKYColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_QUIERSTELLEN")>
            Public Property MAGE__MAGE_QUIERSTELLEN() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_QUIERSTELLENColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_QUIERSTELLENColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_RECHKY")>
            Public Property MAGE__MAGE_RECHKY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_RECHKYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_RECHKYColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_REGFLLDAT")>
            Public Property MAGE__MAGE_REGFLLDAT() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_REGFLLDATColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_REGFLLDATColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' RGGUTGESCHRIEBEN and RGSTORNIERT, the property after this one, are separate Integer
            ''' columns set one at a time. Nothing here stops both from being non-zero on the same
            ''' row.
            ''' </summary>
            <DisplayName("MAGE__MAGE_RGGUTGESCHRIEBEN")>
            Public Property MAGE__MAGE_RGGUTGESCHRIEBEN() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_RGGUTGESCHRIEBENColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_RGGUTGESCHRIEBENColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_RGSTORNIERT")>
            Public Property MAGE__MAGE_RGSTORNIERT() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_RGSTORNIERTColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_RGSTORNIERTColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_SAMMELZHL")>
            Public Property MAGE__MAGE_SAMMELZHL() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_SAMMELZHLColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, RGPOView).MAGE__MAGE_SAMMELZHLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is one of several Date columns here that use the same Get(Of Date)/Set(Of Date)
            ''' path. Each reads only its own column object from the container.
            ''' </summary>
            <DisplayName("MAGE__MAGE_SQLFLLDAT")>
            Public Property MAGE__MAGE_SQLFLLDAT() As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_SQLFLLDATColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(CType(Me._container, RGPOView).MAGE__MAGE_SQLFLLDATColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_TAXKY")>
            Public Property MAGE__MAGE_TAXKY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_TAXKYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_TAXKYColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_USERÄN1")>
            Public Property MAGE__MAGE_USERÄN1() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERÄN1Column, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_USERÄN2")>
            Public Property MAGE__MAGE_USERÄN2() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERÄN2Column, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_USERÄN3")>
            Public Property MAGE__MAGE_USERÄN3() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERÄN3Column, value)
                End Set
            End Property

            <DisplayName("MAGE__MAGE_USERZU")>
            Public Property MAGE__MAGE_USERZU() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property name contains Ä, which is a legal VB identifier letter. Code that looks
            ''' the property up by name as a string must use the same Ä, not a substitute spelling.
            ''' </summary>
            <DisplayName("MAGE__MAGE_WÄHRSL")>
            Public Property MAGE__MAGE_WÄHRSL() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_WÄHRSLColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_WÄHRSLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ZHLLISTNR is typed String, so a value such as 00123 keeps its leading zeros, which
            ''' an Integer column would drop.
            ''' </summary>
            <DisplayName("MAGE__MAGE_ZHLLISTNR")>
            Public Property MAGE__MAGE_ZHLLISTNR() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_ZHLLISTNRColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__MAGE_ZHLLISTNRColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The AMTBETRAGBER group repeats the MAGEKY pattern. The _VALUE property shows as
            ''' MAGE__AMTBETRAGBER_DESC, and the _VALUEDB property below shows as the bare
            ''' MAGE__AMTBETRAGBER.
            ''' </summary>
            <DisplayName("MAGE__AMTBETRAGBER_DESC")>
            Public Property MAGE__AMTBETRAGBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is a String, unlike the Decimal MAGE__MAGE_AMTBETRAGGES, so any
            ''' arithmetic needs a parse by the caller. Decimal.Parse reads "1,50" as 150 under the
            ''' invariant culture but as 1.5 under a culture that uses a decimal comma.
            ''' </summary>
            <DisplayName("MAGE__AMTBETRAGBER")>
            Public Property MAGE__AMTBETRAGBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTBETRAGBER_VALUEFIC")>
            Public Property MAGE__AMTBETRAGBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTBETRAGBER_VALUEINFOCONDPARAM")>
            Public Property MAGE__AMTBETRAGBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTBETRAGBER_VALUEQMODE")>
            Public Property MAGE__AMTBETRAGBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTBETRAGBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The AMTCODEBER group follows the same five-member layout as AMTBETRAGBER, with the
            ''' display name swap applied only to its _VALUE and _VALUEDB members.
            ''' </summary>
            <DisplayName("MAGE__AMTCODEBER_DESC")>
            Public Property MAGE__AMTCODEBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is shown as MAGE__AMTCODEBER. A grid column with that header edits
            ''' this _VALUEDB property, while the column headed MAGE__AMTCODEBER_DESC edits
            ''' MAGE__AMTCODEBER_VALUE.
            ''' </summary>
            <DisplayName("MAGE__AMTCODEBER")>
            Public Property MAGE__AMTCODEBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTCODEBER_VALUEFIC")>
            Public Property MAGE__AMTCODEBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTCODEBER_VALUEINFOCONDPARAM")>
            Public Property MAGE__AMTCODEBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTCODEBER_VALUEQMODE")>
            Public Property MAGE__AMTCODEBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTCODEBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' AMTFAKTORBER is the third group with the same layout. Its _DESC and bare-name
            ''' display names map to _VALUE and _VALUEDB just as in the groups above.
            ''' </summary>
            <DisplayName("MAGE__AMTFAKTORBER_DESC")>
            Public Property MAGE__AMTFAKTORBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Although the name has the same shape as the amount-like columns, this value is a
            ''' String. Any conversion to a number happens outside this property.
            ''' </summary>
            <DisplayName("MAGE__AMTFAKTORBER")>
            Public Property MAGE__AMTFAKTORBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTFAKTORBER_VALUEFIC")>
            Public Property MAGE__AMTFAKTORBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTFAKTORBER_VALUEINFOCONDPARAM")>
            Public Property MAGE__AMTFAKTORBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("MAGE__AMTFAKTORBER_VALUEQMODE")>
            Public Property MAGE__AMTFAKTORBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTFAKTORBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Only the _VALUE and _VALUEDB members appear for AMTID here, with the same display
            ''' name swap: this one shows as MAGE__AMTID_DESC.
            ''' </summary>
            <DisplayName("MAGE__AMTID_DESC")>
            Public Property MAGE__AMTID_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' To map another column, add a ...Column member on RGPOView and a property here with
            ''' the same CType/Get/Set shape. The row resolves its column through the container on
            ''' every call.
            ''' </summary>
            <DisplayName("MAGE__AMTID")>
            Public Property MAGE__AMTID_VALUEDB() As String
                Get
                    ' The cast and the column lookup run on every read rather than being cached.
                    ' Each read therefore uses the column object the container exposes at that
                    ' moment.
                    Return Me.Get(Of String)(CType(Me._container, RGPOView).MAGE__AMTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGPOView).MAGE__AMTID_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class
End Namespace
