' Exposes one row of a LANDView as typed properties that each read or write one column of the view
' that contains the row. Every getter and setter casts the inherited _container field to LANDView,
' takes the matching column object from it, and passes that column to the inherited generic [Get]
' or [Set], using the property's own type as the type argument. No values are stored in this class
' itself; the column objects on the view decide what is read and written. DisplayName attributes
' supply the labels that System.ComponentModel consumers such as property grids and data-binding
' controls show. The properties form a LAND block plus four blocks (ADRSALGO, AUSLFAKT, ERDTEIL,
' PORTO) that share one set of suffixes.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.LAND
    Partial Public Class LANDView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class LANDRowView
            Inherits ModelRowView

#Region "Constructor"
#End Region

#Region "Properties"

#Region "LAND-Properties"
            ''' <summary>
            ''' The display label drops the LAND_ prefix, so bound grids show KRZNAM. Each accessor
            ''' casts _container with DirectCast on every call. If _container holds another type, it
            ''' throws InvalidCastException; if it is Nothing, the member access after the cast
            ''' throws NullReferenceException.
            ''' </summary>
            <DisplayName("KRZNAM")> _
            Public Property LAND_KRZNAM() As String
                Get
                    ' Get and Set are VB keywords, so the inherited methods are called through
                    ' bracketed escaped names. The String type argument matches the property type.
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_KRZNAMColumn)
                End Get
                Set(value As String)
                    ' The setter passes the same column object the getter reads, so both accessors
                    ' address one column of the containing view.
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_KRZNAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Follows the KRZNAM pattern with the LANDSRT column: a String type argument and a
            ''' label without the LAND_ prefix.
            ''' </summary>
            <DisplayName("LANDSRT")> _
            Public Property LAND_LANDSRT() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_LANDSRTColumn)
                End Get
                Set(value As String)
                    ' Any value, including Nothing, is forwarded unchanged to the inherited [Set];
                    ' this property adds no checks of its own.
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_LANDSRTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the LNDANS column of the containing view as a String; the label
            ''' again omits the LAND_ prefix.
            ''' </summary>
            <DisplayName("LNDANS")> _
            Public Property LAND_LNDANS() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_LNDANSColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_LNDANSColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the PATENTAMT column as a String. Renaming the property would not
            ''' change the label, because the DisplayName literal is kept separately.
            ''' </summary>
            <DisplayName("PATENTAMT")> _
            Public Property LAND_PATENTAMT() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_PATENTAMTColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_PATENTAMTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the PKEY column through the same cast-and-delegate path as the
            ''' other LAND properties; nothing here checks the value for uniqueness or format.
            ''' </summary>
            <DisplayName("PKEY")> _
            Public Property LAND_PKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' One of the two LAND properties that are not Strings: both accessors use Double as
            ''' the type argument, so the column is read and written as a Double.
            ''' </summary>
            <DisplayName("PLZLNG")> _
            Public Property LAND_PLZLNG() As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, LANDView).LAND_PLZLNGColumn)
                End Get
                Set(value As Double)
                    ' The Double is passed by value to [Set]; the property does no range or
                    ' rounding checks.
                    [Set](Of Double)(DirectCast(_container, LANDView).LAND_PLZLNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label keeps the underscore inside RT_K070 and only strips the LAND_ prefix. Code
            ''' that looks up columns by display name must use RT_K070.
            ''' </summary>
            <DisplayName("RT_K070")> _
            Public Property LAND_RT_K070() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_RT_K070Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_RT_K070Column, value)
                End Set
            End Property

            ''' <summary>
            ''' First of five numbered SPRADJEL properties (01 to 05). Each maps to its own column
            ''' with the same number, so the suffix in the property, column and label must stay in
            ''' step when one is added or renamed.
            ''' </summary>
            <DisplayName("SPRADJEL01")> _
            Public Property LAND_SPRADJEL01() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL01Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Numbered 02 in the property name, the column member and the label; a mismatch would
            ''' silently bind the label to a different column.
            ''' </summary>
            <DisplayName("SPRADJEL02")> _
            Public Property LAND_SPRADJEL02() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL02Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern as SPRADJEL01 and 02, using the column numbered 03.
            ''' </summary>
            <DisplayName("SPRADJEL03")> _
            Public Property LAND_SPRADJEL03() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL03Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern, using the column numbered 04.
            ''' </summary>
            <DisplayName("SPRADJEL04")> _
            Public Property LAND_SPRADJEL04() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL04Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Last of the SPRADJEL series; the setter writes the SPRADJEL05 column and no other.
            ''' </summary>
            <DisplayName("SPRADJEL05")> _
            Public Property LAND_SPRADJEL05() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRADJEL05Column, value)
                End Set
            End Property

            ''' <summary>
            ''' First of five SPRINTXEL properties. Like the SPRADJEL set, each number selects a
            ''' separate column of the containing view, and all are typed as String.
            ''' </summary>
            <DisplayName("SPRINTXEL01")> _
            Public Property LAND_SPRINTXEL01() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL01Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Uses the SPRINTXEL02 column for both reading and writing.
            ''' </summary>
            <DisplayName("SPRINTXEL02")> _
            Public Property LAND_SPRINTXEL02() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL02Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Uses the SPRINTXEL03 column for both reading and writing.
            ''' </summary>
            <DisplayName("SPRINTXEL03")> _
            Public Property LAND_SPRINTXEL03() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL03Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Uses the SPRINTXEL04 column for both reading and writing.
            ''' </summary>
            <DisplayName("SPRINTXEL04")> _
            Public Property LAND_SPRINTXEL04() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL04Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Ends the SPRINTXEL series at 05, the same upper bound as the SPRADJEL and SPRNAMEL
            ''' series.
            ''' </summary>
            <DisplayName("SPRINTXEL05")> _
            Public Property LAND_SPRINTXEL05() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRINTXEL05Column, value)
                End Set
            End Property

            ''' <summary>
            ''' First of five SPRNAMEL properties. The property, column and label all carry the same
            ''' two-digit suffix.
            ''' </summary>
            <DisplayName("SPRNAMEL01")> _
            Public Property LAND_SPRNAMEL01() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL01Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL01Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the SPRNAMEL02 column as a String.
            ''' </summary>
            <DisplayName("SPRNAMEL02")> _
            Public Property LAND_SPRNAMEL02() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL02Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL02Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the SPRNAMEL03 column as a String.
            ''' </summary>
            <DisplayName("SPRNAMEL03")> _
            Public Property LAND_SPRNAMEL03() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL03Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL03Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the SPRNAMEL04 column as a String.
            ''' </summary>
            <DisplayName("SPRNAMEL04")> _
            Public Property LAND_SPRNAMEL04() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL04Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL04Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the SPRNAMEL05 column, completing the three five-member numbered
            ''' series.
            ''' </summary>
            <DisplayName("SPRNAMEL05")> _
            Public Property LAND_SPRNAMEL05() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL05Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_SPRNAMEL05Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The second non-String LAND property: both accessors use Integer as the type
            ''' argument, so the column is read and written as an Integer.
            ''' </summary>
            <DisplayName("USENGL")> _
            Public Property LAND_USENGL() As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, LANDView).LAND_USENGLColumn)
                End Get
                Set(value As Integer)
                    ' The Integer goes to [Set] without any range check in this property.
                    [Set](Of Integer)(DirectCast(_container, LANDView).LAND_USENGLColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The identifier and label contain the non-ASCII letter Ä, which VB accepts in
            ''' identifiers. Any code that matches this column by display name or property name must
            ''' use that exact character, not an ASCII substitute.
            ''' </summary>
            <DisplayName("USERÄN1")> _
            Public Property LAND_USERÄN1() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_USERÄN1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Same Ä spelling as USERÄN1, using the column numbered 2.
            ''' </summary>
            <DisplayName("USERÄN2")> _
            Public Property LAND_USERÄN2() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_USERÄN2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Same Ä spelling, using the column numbered 3; this is the last of the three USERÄN
            ''' properties.
            ''' </summary>
            <DisplayName("USERÄN3")> _
            Public Property LAND_USERÄN3() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the USERZU column as a String through the shared cast-and-delegate
            ''' path.
            ''' </summary>
            <DisplayName("USERZU")> _
            Public Property LAND_USERZU() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_USERZUColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The last LAND property; its name and label also contain Ä, so name-based lookups
            ''' must match that character exactly.
            ''' </summary>
            <DisplayName("UZPRÄFIX")> _
            Public Property LAND_UZPRÄFIX() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).LAND_UZPRÄFIXColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).LAND_UZPRÄFIXColumn, value)
                End Set
            End Property
#End Region

#Region "ADRSALGO-Properties"
            ''' <summary>
            ''' The lookup blocks break the naming rule used above: the property ending in _VALUE is
            ''' labelled ADRSALGO_DESC, not ADRSALGO_VALUE. A grid column titled ADRSALGO_DESC
            ''' therefore shows this property.
            ''' </summary>
            <DisplayName("ADRSALGO_DESC")> _
            Public Property ADRSALGO_VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ADRSALGO_VALUE1 and ADRSALGO_VALUE2 exist only in this block. The other three lookup
            ''' blocks have no numbered value properties.
            ''' </summary>
            <DisplayName("ADRSALGO_VALUE1")> _
            Public Property ADRSALGO_VALUE1() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes ADRSALGO_VALUE2Column. Its label is the same as the property name,
            ''' unlike the _VALUE and _VALUEDB properties of this block.
            ''' </summary>
            <DisplayName("ADRSALGO_VALUE2")> _
            Public Property ADRSALGO_VALUE2() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The _VALUEDB property carries the bare group name ADRSALGO as its label, so the
            ''' label ADRSALGO refers to this property, not to ADRSALGO_VALUE.
            ''' </summary>
            <DisplayName("ADRSALGO")> _
            Public Property ADRSALGO_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the _VALUEFIC column; from here on, the label equals the property
            ''' name again.
            ''' </summary>
            <DisplayName("ADRSALGO_VALUEFIC")> _
            Public Property ADRSALGO_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the ADRSALGO_VALUEINFOCONDPARAMColumn of the view as a String.
            ''' </summary>
            <DisplayName("ADRSALGO_VALUEINFOCONDPARAM")> _
            Public Property ADRSALGO_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last ADRSALGO property; it reads and writes the _VALUEQMODE column. This suffix
            ''' closes each lookup block.
            ''' </summary>
            <DisplayName("ADRSALGO_VALUEQMODE")> _
            Public Property ADRSALGO_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ADRSALGO_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region

#Region "AUSLFAKT-Properties"
            ''' <summary>
            ''' AUSLFAKT repeats the lookup-block layout without the numbered values: _VALUE is
            ''' labelled AUSLFAKT_DESC.
            ''' </summary>
            <DisplayName("AUSLFAKT_DESC")> _
            Public Property AUSLFAKT_VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the other blocks, the _VALUEDB property gets the bare label AUSLFAKT.
            ''' </summary>
            <DisplayName("AUSLFAKT")> _
            Public Property AUSLFAKT_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the AUSLFAKT _VALUEFIC column as a String; the label equals the
            ''' property name.
            ''' </summary>
            <DisplayName("AUSLFAKT_VALUEFIC")> _
            Public Property AUSLFAKT_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the AUSLFAKT _VALUEINFOCONDPARAM column; the label equals the
            ''' property name.
            ''' </summary>
            <DisplayName("AUSLFAKT_VALUEINFOCONDPARAM")> _
            Public Property AUSLFAKT_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Closes the AUSLFAKT block with its _VALUEQMODE column.
            ''' </summary>
            <DisplayName("AUSLFAKT_VALUEQMODE")> _
            Public Property AUSLFAKT_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).AUSLFAKT_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region

#Region "ERDTEIL-Properties"
            ''' <summary>
            ''' ERDTEIL follows the same five-property layout, so its _VALUE property is labelled
            ''' ERDTEIL_DESC.
            ''' </summary>
            <DisplayName("ERDTEIL_DESC")> _
            Public Property ERDTEIL_VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare name ERDTEIL and bound to ERDTEIL_VALUEDBColumn.
            ''' </summary>
            <DisplayName("ERDTEIL")> _
            Public Property ERDTEIL_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the ERDTEIL _VALUEFIC column.
            ''' </summary>
            <DisplayName("ERDTEIL_VALUEFIC")> _
            Public Property ERDTEIL_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the ERDTEIL _VALUEINFOCONDPARAM column.
            ''' </summary>
            <DisplayName("ERDTEIL_VALUEINFOCONDPARAM")> _
            Public Property ERDTEIL_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Closes the ERDTEIL block with its _VALUEQMODE column.
            ''' </summary>
            <DisplayName("ERDTEIL_VALUEQMODE")> _
            Public Property ERDTEIL_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).ERDTEIL_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region

#Region "PORTO-Properties"

            ''' <summary>
            ''' PORTO is the last lookup block; its _VALUE property shows as PORTO_DESC.
            ''' </summary>
            <DisplayName("PORTO_DESC")> _
            Public Property PORTO_VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).PORTO_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).PORTO_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare name PORTO and bound to PORTO_VALUEDBColumn.
            ''' </summary>
            <DisplayName("PORTO")> _
            Public Property PORTO_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).PORTO_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).PORTO_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the PORTO _VALUEFIC column through the same DirectCast to LANDView
            ''' as every other accessor.
            ''' </summary>
            <DisplayName("PORTO_VALUEFIC")> _
            Public Property PORTO_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).PORTO_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).PORTO_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the PORTO _VALUEINFOCONDPARAM column as a String.
            ''' </summary>
            <DisplayName("PORTO_VALUEINFOCONDPARAM")> _
            Public Property PORTO_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).PORTO_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).PORTO_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Final property of the row. Like every accessor here, it forwards to the inherited
            ''' [Get] and [Set] with the column taken from the containing LANDView.
            ''' </summary>
            <DisplayName("PORTO_VALUEQMODE")> _
            Public Property PORTO_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LANDView).PORTO_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, LANDView).PORTO_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region

#End Region

#Region "Properties : SET"
#End Region

#Region "Methods"
#End Region

        End Class   'Row

    End Class       'View

End Namespace
