' Gives each field of a TAXA row a typed property on the nested TAXARowView, so callers and
' binding tools can read and write fields by name instead of through column objects. Every
' accessor casts the row's _container to the enclosing TAXAView, takes the matching column
' property, narrows it to Data.Generic.ModelColumn(Of T) with T equal to the property's own type,
' and passes it to the inherited generic [Get] or [Set]. The row view declares no fields of its
' own, so the stored values and any change handling sit behind [Get] and [Set]. A row view only
' works while its _container is a TAXAView, because every accessor depends on that cast. The first
' group maps 25 table columns (5 Date, 4 Decimal, 16 String), and the second maps all-String
' virtual columns in groups named after a key.
Imports System.ComponentModel
Imports ObroFen

Namespace BaseTypes.P6.TAXA
    Partial Public Class TAXAView
        Inherits Data.Specialized.ModelView

#Region "TAXARowView"
        Partial Public Class TAXARowView
            Inherits Data.ModelRowView


#Region "TAXA Columns"

            ''' <summary>
            ''' DisplayNameAttribute from System.ComponentModel sets the name that property
            ''' descriptors report, so grids and property editors show "M07FLLDAT" rather than the
            ''' TAXA_-prefixed member name. Every table column here follows that rule: the shown
            ''' name is the property name minus its TAXA_ prefix.
            ''' </summary>
            <DisplayName("M07FLLDAT")>
            Public Property TAXA_M07FLLDAT As Date
                Get
                    ' Two casts run on every read. The outer one turns _container into TAXAView,
                    ' and the inner one turns the column object into ModelColumn(Of Date). If
                    ' _container is not a TAXAView, or the column's runtime type is not
                    ' ModelColumn(Of Date) or a subclass, DirectCast throws InvalidCastException
                    ' at access time, not at compile time. If _container is Nothing, DirectCast
                    ' passes Nothing through and the member access then throws
                    ' NullReferenceException.
                    Return [Get](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_M07FLLDATColumn, Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    ' The value goes straight to [Set] with no check in this accessor. Date is a
                    ' value type, so assigning Nothing from VB stores the default Date, midnight
                    ' on 1/1/0001, rather than a null.
                    [Set](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_M07FLLDATColumn, Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' First Decimal column. It is shown as "MWSTBETRAG" by anything that reads the
            ''' property descriptor's DisplayName.
            ''' </summary>
            <DisplayName("MWSTBETRAG")>
            Public Property TAXA_MWSTBETRAG As Decimal
                Get
                    ' The type argument of [Get] and the ModelColumn type argument must both equal
                    ' the property type. A column built as ModelColumn(Of Double) would fail the
                    ' DirectCast here even though Double converts to Decimal, because DirectCast
                    ' does no numeric conversion.
                    Return [Get](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_MWSTBETRAGColumn, Data.Generic.ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    ' No rounding or scaling happens on the way to [Set]. Decimal keeps its scale,
                    ' so 19.00D is passed as 19.00D and not as 19D.
                    [Set](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_MWSTBETRAGColumn, Data.Generic.ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' First String column among the table columns. Its display name "MWSTSL" is again the
            ''' property name without TAXA_.
            ''' </summary>
            <DisplayName("MWSTSL")>
            Public Property TAXA_MWSTSL As String
                Get
                    ' String is a reference type, so unlike the Date and Decimal properties this
                    ' accessor can return Nothing whenever [Get](Of String) yields it. Callers
                    ' should not assume a non-empty value.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_MWSTSLColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Nothing is trimmed, padded or length-checked here. Any such limits are
                    ' enforced, if at all, behind [Set] or by the column.
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_MWSTSLColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "NAMEAGAN". This is a String table column, separate from the
            ''' NAMEAGANID_VALUE and NAMEAGANID_VALUEDB virtual properties at the end of the class,
            ''' which go through their own columns.
            ''' </summary>
            <DisplayName("NAMEAGAN")>
            Public Property TAXA_NAMEAGAN As String
                Get
                    ' The column is looked up through _container on every call and never cached in
                    ' the row. If the container's column property began returning another object,
                    ' later reads would follow it.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_NAMEAGANColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_NAMEAGANColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal table column, shown as "NETTOSTFREI".
            ''' </summary>
            <DisplayName("NETTOSTFREI")>
            Public Property TAXA_NETTOSTFREI As Decimal
                Get
                    ' Same access path as TAXA_MWSTBETRAG, only with TAXA_NETTOSTFREIColumn as the
                    ' column read from the container.
                    Return [Get](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_NETTOSTFREIColumn, Data.Generic.ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    ' Writes the Decimal unchanged. Any sum or consistency rule between this and
                    ' the other amount columns is not enforced by these accessors, each of which
                    ' touches only its own column.
                    [Set](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_NETTOSTFREIColumn, Data.Generic.ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal table column, shown as "NETTOSTPFL".
            ''' </summary>
            <DisplayName("NETTOSTPFL")>
            Public Property TAXA_NETTOSTPFL As Decimal
                Get
                    ' Reads through TAXA_NETTOSTPFLColumn. A mismatch between this Decimal
                    ' property and the column's type argument would surface here as
                    ' InvalidCastException.
                    Return [Get](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_NETTOSTPFLColumn, Data.Generic.ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    ' Sets only this column. Writing one amount property never changes another
                    ' from within this class.
                    [Set](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_NETTOSTPFLColumn, Data.Generic.ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Date table column, shown as "NEXTAKTIONDT".
            ''' </summary>
            <DisplayName("NEXTAKTIONDT")>
            Public Property TAXA_NEXTAKTIONDT As Date
                Get
                    ' Returns a non-nullable Date. Whatever [Get](Of Date) does for an absent
                    ' value, this property cannot hand back Nothing to a caller.
                    Return [Get](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_NEXTAKTIONDTColumn, Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    ' Passes the Date as given, including its time-of-day part. Nothing here
                    ' strips the time or converts time zones.
                    [Set](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_NEXTAKTIONDTColumn, Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' String table column, shown as "PKEY".
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property TAXA_PKEY As String
                Get
                    ' Read path identical to the other String columns, through TAXA_PKEYColumn.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_PKEYColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writable like every other property in this class. Nothing in this accessor
                    ' treats this column differently from the non-key columns.
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_PKEYColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal table column, shown as "POSBETRAG".
            ''' </summary>
            <DisplayName("POSBETRAG")>
            Public Property TAXA_POSBETRAG As Decimal
                Get
                    ' Read through TAXA_POSBETRAGColumn with the same Decimal type check as the
                    ' other amount columns.
                    Return [Get](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_POSBETRAGColumn, Data.Generic.ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    ' Forwards the Decimal unchanged to [Set].
                    [Set](Of Decimal)(DirectCast(DirectCast(_container, TAXAView).TAXA_POSBETRAGColumn, Data.Generic.ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Date table column. A grid bound to a list of these rows would title the column
            ''' "RGDATUM", not "TAXA_RGDATUM".
            ''' </summary>
            <DisplayName("RGDATUM")>
            Public Property TAXA_RGDATUM As Date
                Get
                    ' Same double cast as the other Date columns, with TAXA_RGDATUMColumn as the
                    ' column.
                    Return [Get](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_RGDATUMColumn, Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    ' Forwards the Date unchanged to [Set].
                    [Set](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_RGDATUMColumn, Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' String table column, shown as "RGKOTABLEEXT".
            ''' </summary>
            <DisplayName("RGKOTABLEEXT")>
            Public Property TAXA_RGKOTABLEEXT As String
                Get
                    ' Read through TAXA_RGKOTABLEEXTColumn.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_RGKOTABLEEXTColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_RGKOTABLEEXTColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The identifier uses a non-ASCII Ä, which VB allows. The property name, the TAXAView
            ''' column property it casts to, and this DisplayName must all spell it the same way.
            ''' Writing AE instead would make a different identifier and break the build.
            ''' </summary>
            <DisplayName("RGWÄHRSL")>
            Public Property TAXA_RGWÄHRSL As String
                Get
                    ' Uses TAXA_RGWÄHRSLColumn, which is looked up with the same Ä spelling.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_RGWÄHRSLColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_RGWÄHRSLColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' First of four STATUS-prefixed table columns (STATUSAKT, STATUSDAT, STATUSSACH,
            ''' STATUSUID). Each is accessed on its own, with no shared update between them in this
            ''' class.
            ''' </summary>
            <DisplayName("STATUSAKT")>
            Public Property TAXA_STATUSAKT As String
                Get
                    ' String read through TAXA_STATUSAKTColumn.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSAKTColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSAKTColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The only Date column in the STATUS group; the other three are Strings.
            ''' </summary>
            <DisplayName("STATUSDAT")>
            Public Property TAXA_STATUSDAT As Date
                Get
                    ' Read through TAXA_STATUSDATColumn with a ModelColumn(Of Date) cast.
                    Return [Get](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSDATColumn, Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    ' Setting this date does not touch STATUSAKT, STATUSSACH or STATUSUID. A
                    ' caller that wants them to change together must set each one.
                    [Set](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSDATColumn, Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' String table column, shown as "STATUSSACH".
            ''' </summary>
            <DisplayName("STATUSSACH")>
            Public Property TAXA_STATUSSACH As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSSACHColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSSACHColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' String table column, shown as "STATUSUID".
            ''' </summary>
            <DisplayName("STATUSUID")>
            Public Property TAXA_STATUSUID As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSUIDColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_STATUSUIDColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Date table column, shown as "SUCHMONAT". The property accepts and returns a full
            ''' Date, and nothing here reduces it to a month.
            ''' </summary>
            <DisplayName("SUCHMONAT")>
            Public Property TAXA_SUCHMONAT As Date
                Get
                    ' Read through TAXA_SUCHMONATColumn.
                    Return [Get](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_SUCHMONATColumn, Data.Generic.ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    ' Any day or time part in the value is passed on unchanged.
                    [Set](Of Date)(DirectCast(DirectCast(_container, TAXAView).TAXA_SUCHMONATColumn, Data.Generic.ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' Non-ASCII Ü in the identifier. As with RGWÄHRSL, the spelling must match the column
            ''' property on TAXAView exactly.
            ''' </summary>
            <DisplayName("TAXZHLÜBER")>
            Public Property TAXA_TAXZHLÜBER As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_TAXZHLÜBERColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_TAXZHLÜBERColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shares the TAXZHLÜBER prefix but maps to its own column, TAXA_TAXZHLÜBERAPColumn.
            ''' The two properties are independent.
            ''' </summary>
            <DisplayName("TAXZHLÜBERAP")>
            Public Property TAXA_TAXZHLÜBERAP As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_TAXZHLÜBERAPColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_TAXZHLÜBERAPColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' String table column, shown as "TIWORT".
            ''' </summary>
            <DisplayName("TIWORT")>
            Public Property TAXA_TIWORT As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_TIWORTColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_TIWORTColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' First of three numbered USERÄN columns. Each of the three reads and writes only the
            ''' column with the same digit.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property TAXA_USERÄN1 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERÄN1Column, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERÄN1Column, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Second numbered USERÄN column, tied to TAXA_USERÄN2Column.
            ''' </summary>
            <DisplayName("USERÄN2")>
            Public Property TAXA_USERÄN2 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERÄN2Column, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERÄN2Column, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Third numbered USERÄN column, tied to TAXA_USERÄN3Column.
            ''' </summary>
            <DisplayName("USERÄN3")>
            Public Property TAXA_USERÄN3 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERÄN3Column, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERÄN3Column, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' String table column, shown as "USERZU".
            ''' </summary>
            <DisplayName("USERZU")>
            Public Property TAXA_USERZU As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERZUColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_USERZUColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last table column. Any new table column would follow the same shape: a DisplayName
            ''' without TAXA_, and a property cast to the matching column on TAXAView.
            ''' </summary>
            <DisplayName("VGART")>
            Public Property TAXA_VGART As String
                Get
                    ' Read through TAXA_VGARTColumn.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_VGARTColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).TAXA_VGARTColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property


#End Region

#Region "VirtualColumn Columns"


            ''' <summary>
            ''' Virtual columns come in groups per key, all typed String. Here the _VALUE property
            ''' is shown as key plus "_DESC" (AKTABRSTUFE_DESC), _VALUEDB is shown as the bare key,
            ''' and _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE are shown under their own names.
            ''' AKTABRSTUFE, BEASTATUS and LZTAKTIONID each have these five members.
            ''' </summary>
            <DisplayName("AKTABRSTUFE_DESC")>
            Public Property AKTABRSTUFE_VALUE As String
                Get
                    ' Accessed exactly like a table column: same container cast, same
                    ' ModelColumn(Of String) narrowing, same [Get]. At this level nothing marks
                    ' the column as virtual.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' A binding that asks for the display name "AKTABRSTUFE" gets this _VALUEDB property,
            ''' not the _VALUE one, whose display name carries the _DESC suffix.
            ''' </summary>
            <DisplayName("AKTABRSTUFE")>
            Public Property AKTABRSTUFE_VALUEDB As String
                Get
                    ' Reads AKTABRSTUFE_VALUEDBColumn. Because it is a separate column from
                    ' AKTABRSTUFE_VALUEColumn, the two values can differ, and nothing here keeps
                    ' them in step.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writing here does not update AKTABRSTUFE_VALUE or any other member of the
                    ' group.
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name equals the property name, as it does for every _VALUEFIC property.
            ''' </summary>
            <DisplayName("AKTABRSTUFE_VALUEFIC")>
            Public Property AKTABRSTUFE_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name equals the property name, as it does for every _VALUEINFOCONDPARAM
            ''' property.
            ''' </summary>
            <DisplayName("AKTABRSTUFE_VALUEINFOCONDPARAM")>
            Public Property AKTABRSTUFE_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name equals the property name. This is the last of the five AKTABRSTUFE
            ''' members.
            ''' </summary>
            <DisplayName("AKTABRSTUFE_VALUEQMODE")>
            Public Property AKTABRSTUFE_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).AKTABRSTUFE_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BEASTATUS group, with the same five-member layout and display-name rule as
            ''' AKTABRSTUFE. This _VALUE property is shown as "BEASTATUS_DESC".
            ''' </summary>
            <DisplayName("BEASTATUS_DESC")>
            Public Property BEASTATUS_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as the bare key "BEASTATUS".
            ''' </summary>
            <DisplayName("BEASTATUS")>
            Public Property BEASTATUS_VALUEDB As String
                Get
                    ' Reads BEASTATUS_VALUEDBColumn, independently of BEASTATUS_VALUEColumn.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEASTATUS_VALUEFIC")>
            Public Property BEASTATUS_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BEASTATUS_VALUEINFOCONDPARAM")>
            Public Property BEASTATUS_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last BEASTATUS member. The group ends after _VALUEQMODE, with no _VALUE1.
            ''' </summary>
            <DisplayName("BEASTATUS_VALUEQMODE")>
            Public Property BEASTATUS_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).BEASTATUS_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LZTAKTIONID group, five members like BEASTATUS. This property is shown as
            ''' "LZTAKTIONID_DESC".
            ''' </summary>
            <DisplayName("LZTAKTIONID_DESC")>
            Public Property LZTAKTIONID_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "LZTAKTIONID" and backed by LZTAKTIONID_VALUEDBColumn.
            ''' </summary>
            <DisplayName("LZTAKTIONID")>
            Public Property LZTAKTIONID_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTAKTIONID_VALUEFIC")>
            Public Property LZTAKTIONID_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTAKTIONID_VALUEINFOCONDPARAM")>
            Public Property LZTAKTIONID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTAKTIONID_VALUEQMODE")>
            Public Property LZTAKTIONID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LZTAKTIONUID group has six members: it adds _VALUE1 between _VALUE and _VALUEDB.
            ''' This _VALUE property is still shown as "LZTAKTIONUID_DESC".
            ''' </summary>
            <DisplayName("LZTAKTIONUID_DESC")>
            Public Property LZTAKTIONUID_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The extra member of the UID groups. Its display name is its own name, so it does not
            ''' follow the _DESC rule of _VALUE.
            ''' </summary>
            <DisplayName("LZTAKTIONUID_VALUE1")>
            Public Property LZTAKTIONUID_VALUE1 As String
                Get
                    ' Reads LZTAKTIONUID_VALUE1Column, a column distinct from both
                    ' LZTAKTIONUID_VALUEColumn and LZTAKTIONUID_VALUEDBColumn.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUE1Column, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUE1Column, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as the bare key "LZTAKTIONUID".
            ''' </summary>
            <DisplayName("LZTAKTIONUID")>
            Public Property LZTAKTIONUID_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTAKTIONUID_VALUEFIC")>
            Public Property LZTAKTIONUID_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTAKTIONUID_VALUEINFOCONDPARAM")>
            Public Property LZTAKTIONUID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTAKTIONUID_VALUEQMODE")>
            Public Property LZTAKTIONUID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTAKTIONUID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LZTREAKTIONID group, five members with the same layout as LZTAKTIONID. This property
            ''' is shown as "LZTREAKTIONID_DESC".
            ''' </summary>
            <DisplayName("LZTREAKTIONID_DESC")>
            Public Property LZTREAKTIONID_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "LZTREAKTIONID".
            ''' </summary>
            <DisplayName("LZTREAKTIONID")>
            Public Property LZTREAKTIONID_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTREAKTIONID_VALUEFIC")>
            Public Property LZTREAKTIONID_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTREAKTIONID_VALUEINFOCONDPARAM")>
            Public Property LZTREAKTIONID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTREAKTIONID_VALUEQMODE")>
            Public Property LZTREAKTIONID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' LZTREAKTIONUID group, six members including _VALUE1, mirroring LZTAKTIONUID. This
            ''' property is shown as "LZTREAKTIONUID_DESC".
            ''' </summary>
            <DisplayName("LZTREAKTIONUID_DESC")>
            Public Property LZTREAKTIONUID_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Extra UID member. It is shown under its own name and read through
            ''' LZTREAKTIONUID_VALUE1Column.
            ''' </summary>
            <DisplayName("LZTREAKTIONUID_VALUE1")>
            Public Property LZTREAKTIONUID_VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUE1Column, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUE1Column, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as the bare key "LZTREAKTIONUID".
            ''' </summary>
            <DisplayName("LZTREAKTIONUID")>
            Public Property LZTREAKTIONUID_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTREAKTIONUID_VALUEFIC")>
            Public Property LZTREAKTIONUID_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEFICColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTREAKTIONUID_VALUEINFOCONDPARAM")>
            Public Property LZTREAKTIONUID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEINFOCONDPARAMColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("LZTREAKTIONUID_VALUEQMODE")>
            Public Property LZTREAKTIONUID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).LZTREAKTIONUID_VALUEQMODEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The NAMEAGANID group has only two members, _VALUE and _VALUEDB. It has no _VALUEFIC,
            ''' _VALUEINFOCONDPARAM, _VALUEQMODE or _VALUE1 properties on this row view.
            ''' </summary>
            <DisplayName("NAMEAGANID_DESC")>
            Public Property NAMEAGANID_VALUE As String
                Get
                    ' Reads NAMEAGANID_VALUEColumn, which is separate from the TAXA_NAMEAGAN table
                    ' column above.
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).NAMEAGANID_VALUEColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).NAMEAGANID_VALUEColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "NAMEAGANID". This is the last property; any virtual column added later
            ''' needs both a property here and a matching column property on TAXAView for the casts
            ''' to resolve.
            ''' </summary>
            <DisplayName("NAMEAGANID")>
            Public Property NAMEAGANID_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(_container, TAXAView).NAMEAGANID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Forwards the String unchanged to [Set] on NAMEAGANID_VALUEDBColumn.
                    ' NAMEAGANID_VALUE is left as it was.
                    [Set](Of String)(DirectCast(DirectCast(_container, TAXAView).NAMEAGANID_VALUEDBColumn, Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

#End Region


        End Class
#End Region

    End Class
End Namespace
