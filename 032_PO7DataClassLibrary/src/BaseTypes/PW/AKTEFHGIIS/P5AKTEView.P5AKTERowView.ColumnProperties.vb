' Typed column properties for two row classes nested in P5AKTEView: USERDATAENIDBERRow, which
' lives inside the nested USERDATAENIDBERTable, and P5AKTERowView. No property stores a value of
' its own. Each getter and setter casts the inherited _container to the enclosing table or view,
' takes that container's column object for the property, and hands it to [Get] or [Set]. A row
' therefore works only while _container refers to an instance of the matching container type.
' USERDATAENIDBERRow names the value type as an explicit type argument, while P5AKTERowView first
' casts each column to ModelColumn(Of T). Option Strict Off lets callers pass narrowing values
' (Long to Short, Double to Long) that are converted, and possibly rejected, at runtime before a
' setter runs.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' USERDATAENIDBER 0..1--0..1 USERDATA.
        ''' </summary>
        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' IDX is the only non-String property of this row. Its values are Int32, ranging
                ''' from -2,147,483,648 to 2,147,483,647, and the type argument in both accessors
                ''' has to stay Int32 to match the Integer property type.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        ' CType converts the base-class _container to USERDATAENIDBERTable. If
                        ' _container holds another type, the cast throws InvalidCastException. If
                        ' it is Nothing, the cast yields Nothing and reading IDXColumn throws
                        ' NullReferenceException.
                        Return [Get](Of Global.System.Int32)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        ' The setter resolves the same IDXColumn as the getter, so a value written
                        ' here is read back by IDX through the same column object; anything beyond
                        ' storing it is left to [Set].
                        [Set](Of Global.System.Int32)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String properties pass Global.System.String as the type argument, which is the
                ''' same type as VB's String. The Global prefix keeps the name from resolving
                ''' against a System namespace nested under the imported ObroFen namespaces.
                ''' </summary>
                Public Property ID As String
                    Get
                        ' The container is cast on every access instead of being cached, so the
                        ' row reads through whichever table _container refers to at the moment of
                        ' the call.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        ' Passing Nothing here hands Nothing straight to [Set]. The accessor
                        ' checks neither null nor length itself, so any such rule comes from [Set]
                        ' or from the column.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB carry suffixes on the ID name, and
                ''' VALUE has the same four suffixed siblings further down. Each pair of accessors
                ''' touches only its own column.
                ''' </summary>
                Public Property IDFIC As String
                    Get
                        ' The getter differs from the ID getter only in the column it asks the
                        ' table for, so a wrong column name here would silently return another
                        ' field's data.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        ' Getter and setter must name the same column. Pointing the setter at a
                        ' different column would make a written value invisible to the matching
                        ' getter.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDQMODE is typed String on the row, so whatever the column holds reaches callers
                ''' as a string. Any mode values it carries are not parsed or checked here.
                ''' </summary>
                Public Property IDQMODE As String
                    Get
                        ' The explicit Of Global.System.String fixes the getter's result type
                        ' independently of the column object, which is passed uncast, unlike in
                        ' P5AKTERowView below.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        ' Writing IDQMODE does not touch ID or IDFIC. Related fields of the same
                        ' row have to be set one by one by the caller.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDINFOCONDPARAM reads and writes a single string column. Any structure inside
                ''' the string is opaque to this class.
                ''' </summary>
                Public Property IDINFOCONDPARAM As String
                    Get
                        ' As in the other getters, a failed CType on _container surfaces here as
                        ' an exception instead of an empty value.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        ' The value goes to [Set] exactly as given, with no trimming or case
                        ' change.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDDB is the last of the ID-related columns, and like the others it goes through
                ''' the shared [Get]/[Set] pair.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        ' Reading IDDB has no side effect on the row through this accessor. Only
                        ' the inherited [Get] could add one.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        ' Between the container cast and [Set], nothing else happens in this
                        ' setter, so validation hooks belong in [Set] or the table.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE mirrors ID with its own column. The two can be read and written
                ''' independently on the same row.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        ' The getter reads VALUEColumn, a separate column object from IDColumn, so
                        ' an unset VALUE is unaffected by ID.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' VB names ignore case, so value here is the setter parameter, which
                        ' shadows the property VALUE inside its own setter. The call passes the
                        ' incoming string and does not read the property and recurse.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC pairs with IDFIC in name but not in code. Nothing here keeps the two in
                ''' step.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        ' Each call repeats the CType and the column lookup. A loop reading many
                        ' rows pays that cost per property per row.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        ' With Option Strict Off, a non-String argument such as an Integer 5 is
                        ' converted implicitly to "5" before reaching this setter.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE is stored as a plain string, like IDQMODE, without any interpretation
                ''' in this class.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        ' Like the other getters, this one returns whatever [Get] yields for the
                        ' column, including Nothing if [Get] produces it.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        ' The setter leaves VALUE and VALUEFIC as they are. Only VALUEQMODEColumn
                        ' is written.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM is the counterpart of IDINFOCONDPARAM and follows the same
                ''' one-column pattern.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        ' The getter's only dependency is VALUEINFOCONDPARAMColumn on the
                        ' enclosing USERDATAENIDBERTable, so renaming that column property
                        ' requires changing this line too.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        ' Setting VALUEINFOCONDPARAM goes through [Set] like every other String
                        ' field of this row.
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last typed property of USERDATAENIDBERRow. New columns follow the
                ''' same getter and setter shape with their own column property.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        ' The getter uses the same USERDATAENIDBERTable cast as the others, so
                        ' this row type cannot be attached to a different table class.
                        Return [Get](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        ' As with the other setters in this row, any change tracking or
                        ' notification is left to [Set].
                        [Set](Of Global.System.String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class P5AKTERowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' AKFAMGRU
            ''' Aktenfamilie Strukturschicht
            ''' </summary>
            <DisplayName("AKFAMGRU")>
            Public Property P5AKTE_AKFAMGRU() As String
                Get
                    ' P5AKTERowView properties cast _container to P5AKTEView itself rather than to
                    ' a nested table. DirectCast then fixes the column's static type to
                    ' ModelColumn(Of String), which is the type the [Get] call is resolved
                    ' against. DisplayName exposes the label AKFAMGRU, without the P5AKTE_ prefix,
                    ' to property grids and data-binding tools.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMGRUColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    ' DirectCast converts no values. The column object must be a ModelColumn(Of
                    ' String) or derive from it, otherwise this line throws InvalidCastException.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMGRUColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMLEV
            ''' Aktenfamilie Ebene
            ''' </summary>
            <DisplayName("AKFAMLEV")>
            Public Property P5AKTE_AKFAMLEV() As Long
                Get
                    ' The property type and the ModelColumn type argument must change together. If
                    ' they disagree, the code fails at compile time or at the DirectCast at
                    ' runtime, depending on the column's declared type.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMLEVColumn, ModelColumn(Of Long)))
                End Get
                Set(ByVal Value As Long)
                    ' Long spans -9,223,372,036,854,775,808 to 9,223,372,036,854,775,807. Under
                    ' Option Strict Off a Double argument of 2.5 becomes 2 and 3.5 becomes 4, by
                    ' rounding to even, before this setter runs.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMLEVColumn, ModelColumn(Of Long)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMPARENT
            ''' Aktenfamilie Parent
            ''' </summary>
            <DisplayName("AKFAMPARENT")>
            Public Property P5AKTE_AKFAMPARENT() As String
                Get
                    ' AKFAMPARENT is typed String although AKFAMLEV beside it is Long, so the two
                    ' cannot be compared numerically without converting first.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMPARENTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    ' The setter writes only the AKFAMPARENT column. Any link to another row's
                    ' AKFAMGRU is not kept up to date here.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMPARENTColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMPOSANF
            ''' Aktenfamilie höchste Ebene
            ''' </summary>
            <DisplayName("AKFAMPOSANF")>
            Public Property P5AKTE_AKFAMPOSANF() As Long
                Get
                    ' AKFAMPOSANF is Long like AKFAMLEV, and both read through the same P5AKTEView
                    ' cast.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFColumn, ModelColumn(Of Long)))
                End Get
                Set(ByVal Value As Long)
                    ' A value assigned here leaves AKFAMLEV and AKFAMPOSANFUEBW unchanged.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFColumn, ModelColumn(Of Long)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMPOSANFUEBW
            ''' Dummy P5 Aktenfamilie höchste Ebene NW 
            ''' </summary>
            <DisplayName("AKFAMPOSANFUEBW")>
            Public Property P5AKTE_AKFAMPOSANFUEBW() As Long
                Get
                    ' AKFAMPOSANF and AKFAMPOSANFUEBW are both Long but read separate columns, so
                    ' writing one never changes the other through this class.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFUEBWColumn, ModelColumn(Of Long)))
                End Get
                Set(ByVal Value As Long)
                    ' An Integer argument widens to Long without loss, so callers passing 32-bit
                    ' values need no conversion.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMPOSANFUEBWColumn, ModelColumn(Of Long)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMREL
            ''' Aktenfamilie Rel Wert
            ''' </summary>
            <DisplayName("AKFAMREL")>
            Public Property P5AKTE_AKFAMREL() As String
                Get
                    ' AKFAMREL is held as String, and this class does no numeric parsing of it.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMRELColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    ' The string goes to [Set] as given, with no formatting or padding applied.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMRELColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMSL
            ''' Aktenfamilie Strukturlage
            ''' </summary>
            <DisplayName("AKFAMSL")>
            Public Property P5AKTE_AKFAMSL() As String
                Get
                    ' AKFAMSL and AKFAMSLUEBW are independent String columns, just as the Long
                    ' pair above is independent.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMSLColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMSLUEBW
            ''' Dummy  Aktenfamilie Strukturlage NW 
            ''' </summary>
            <DisplayName("AKFAMSLUEBW")>
            Public Property P5AKTE_AKFAMSLUEBW() As String
                Get
                    ' The getter returns the AKFAMSLUEBW column only. It does not fall back to
                    ' AKFAMSL when this value is empty.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMSLUEBWColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMSLUEBWColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMVG11
            ''' Aktenfamilie Vergleichswoche 11 von Vergl. WDH
            ''' </summary>
            <DisplayName("AKFAMVG11")>
            Public Property P5AKTE_AKFAMVG11() As String
                Get
                    ' AKFAMVG11 is a String column even though its summary speaks of a week
                    ' number, so callers comparing it must convert it themselves.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMVG11Column, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKFAMVG11Column, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AKTY
            ''' Aktenlage
            ''' </summary>
            <DisplayName("AKTY")>
            Public Property P5AKTE_AKTY() As String
                Get
                    ' AKTY follows the same cast, column lookup and [Get] pattern as the
                    ' properties above.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKTYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AKTYColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ALTESUZ
            ''' Übertragenes Attribut
            ''' </summary>
            <DisplayName("ALTESUZ")>
            Public Property P5AKTE_ALTESUZ() As String
                Get
                    ' ALTESUZ is read through its own column. Nothing in this accessor copies it
                    ' from another field.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ALTESUZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ALTESUZColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ALTPKEY
            ''' Alternativer Primärschlüssel
            ''' </summary>
            <DisplayName("ALTPKEY")>
            Public Property P5AKTE_ALTPKEY() As String
                Get
                    ' ALTPKEY and PKEY further down are separate String columns, and writing one
                    ' does not update the other here.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ALTPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ALTPKEYColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ALTPKEYDAT
            ''' Datum letzte Korrektur PKEY-Alternativ (inkl. Archivaztion)
            ''' </summary>
            <DisplayName("ALTPKEYDAT")>
            Public Property P5AKTE_ALTPKEYDAT() As Date
                Get
                    ' Date is a value type, so this property cannot hand back Nothing as a missing
                    ' date. In VB, Nothing assigned to a Date becomes 1/1/0001 00:00:00, so how an
                    ' empty column appears here depends on [Get].
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ALTPKEYDATColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    ' A Date argument is passed unchanged. With Option Strict Off, a String such
                    ' as "31.12.2020" would be converted using the current culture before the
                    ' call, and may throw InvalidCastException.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ALTPKEYDATColumn, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ANSICHTC01
            ''' Aktenansicht
            ''' </summary>
            <DisplayName("ANSICHTC01")>
            Public Property P5AKTE_ANSICHTC01() As Long
                Get
                    ' ANSICHTC01 is Long, while ANSICHTC07 below is Integer despite the similar
                    ' name.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANSICHTC01Column, ModelColumn(Of Long)))
                End Get
                Set(ByVal Value As Long)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANSICHTC01Column, ModelColumn(Of Long)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ANSICHTC07
            ''' Aktenansicht
            ''' </summary>
            <DisplayName("ANSICHTC07")>
            Public Property P5AKTE_ANSICHTC07() As Integer
                Get
                    ' Copying ANSICHTC01 into ANSICHTC07 compiles under Option Strict Off, but
                    ' 3,000,000,000 exceeds Integer's 2,147,483,647 and, with overflow checks on,
                    ' throws OverflowException at the implicit conversion.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANSICHTC07Column, ModelColumn(Of Integer)))
                End Get
                Set(ByVal Value As Integer)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANSICHTC07Column, ModelColumn(Of Integer)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ANTEILBER
            ''' Anteile Berichtsmonat
            ''' </summary>
            <DisplayName("ANTEILBER")>
            Public Property P5AKTE_ANTEILBER() As String
                Get
                    ' ANTEILBER is a String column, so share values arrive here as text and not as
                    ' numbers.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANTEILBERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANTEILBERColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ANTFAKMAN
            ''' Anzahl Fakten Manuell 
            ''' </summary>
            <DisplayName("ANTFAKMAN")>
            Public Property P5AKTE_ANTFAKMAN() As Short
                Get
                    ' Short spans -32,768 to 32,767. An Integer 40,000 compiles as an argument
                    ' under Option Strict Off but throws OverflowException during narrowing,
                    ' before [Set] is reached.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANTFAKMANColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal Value As Short)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ANTFAKMANColumn, ModelColumn(Of Short)), Value)
                End Set
            End Property

            ''' <summary>
            ''' AUFTRDAT
            ''' Startdatum der Funktion (Ansteuerungsdatum)
            ''' </summary>
            <DisplayName("AUFTRDAT")>
            Public Property P5AKTE_AUFTRDAT() As Date
                Get
                    ' AUFTRDAT is a Date column and has the same value-type rule as ALTPKEYDAT.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_AUFTRDATColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_AUFTRDATColumn, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' BENDATUMBER
            ''' Lieferung Änderung 
            ''' </summary>
            <DisplayName("BENDATUMBER")>
            Public Property P5AKTE_BENDATUMBER() As String
                Get
                    ' BENDATUMBER is typed String, not Date, so it accepts any text and is not
                    ' compared as a date by this class.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_BENDATUMBERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_BENDATUMBERColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' BETEILNMAN
            ''' Anzahl der Beteiligungen Manuell 
            ''' </summary>
            <DisplayName("BETEILNMAN")>
            Public Property P5AKTE_BETEILNMAN() As Short
                Get
                    ' BETEILNMAN is Short like ANTFAKMAN, with the same -32,768 to 32,767 limit on
                    ' values passed in.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_BETEILNMANColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal Value As Short)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_BETEILNMANColumn, ModelColumn(Of Short)), Value)
                End Set
            End Property

            ''' <summary>
            ''' C01VIELZWEL
            ''' Vielzweckwohnung
            ''' </summary>
            <DisplayName("C01VIELZWEL")>
            Public Property P5AKTE_C01VIELZWEL() As String
                Get
                    ' C01VIELZWEL and C01VIELZWID are separate String columns, and neither
                    ' accessor reads the other.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_C01VIELZWELColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_C01VIELZWELColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' C01VIELZWID
            ''' Vielzweckwohnung 
            ''' </summary>
            <DisplayName("C01VIELZWID")>
            Public Property P5AKTE_C01VIELZWID() As String
                Get
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_C01VIELZWIDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_C01VIELZWIDColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMÄN1
            ''' Datum der Wohnungsveränderung
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property P5AKTE_DATUMÄN1() As Date
                Get
                    ' Ä is a valid character in VB identifiers. The property name, column name and
                    ' DisplayName all use it, so the source must be saved and compiled in an
                    ' encoding that keeps it.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMÄN1Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMÄN1Column, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMÄN2
            ''' Datum 2. Wohnungsveränderung
            ''' </summary>
            <DisplayName("DATUMÄN2")>
            Public Property P5AKTE_DATUMÄN2() As Date
                Get
                    ' DATUMÄN2 is a Date column of its own and is not derived from DATUMÄN1.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMÄN2Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMÄN2Column, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMÄN3
            ''' Datum 3. Wohnungänderung
            ''' </summary>
            <DisplayName("DATUMÄN3")>
            Public Property P5AKTE_DATUMÄN3() As Date
                Get
                    ' DATUMÄN3 completes the three Date columns of this kind, each with its own
                    ' column property on P5AKTEView.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMÄN3Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMÄN3Column, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMZU
            ''' Zustellung des Auftrages BAAM zu Beginn der Abwicklung
            ''' </summary>
            <DisplayName("DATUMZU")>
            Public Property P5AKTE_DATUMZU() As Date
                Get
                    ' DATUMZU is another Date property, cast to ModelColumn(Of Date) exactly like
                    ' the other date columns.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMZUColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATUMZUColumn, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' DATVJ
            ''' Wissensstand 
            ''' </summary>
            <DisplayName("DATVJ")>
            Public Property P5AKTE_DATVJ() As String
                Get
                    ' DATVJ is stored as String, so any date-like content stays text here.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATVJColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_DATVJColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ERFVIELZW3BER
            ''' Vielzweckfunktion Berechtigung
            ''' </summary>
            <DisplayName("ERFVIELZW3BER")>
            Public Property P5AKTE_ERFVIELZW3BER() As String
                Get
                    ' ERFVIELZW3BER and ERFVIELZW3ID are independent String columns.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3BERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3BERColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ERFVIELZW3ID
            ''' Vielzweckfunktion aktuell
            ''' </summary>
            <DisplayName("ERFVIELZW3ID")>
            Public Property P5AKTE_ERFVIELZW3ID() As String
                Get
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3IDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERFVIELZW3IDColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGDAT1ID
            ''' Akte2004P5Center Wohnungsänderung erstes Datum Eingabe/Anzeige
            ''' </summary>
            <DisplayName("ERGDAT1ID")>
            Public Property P5AKTE_ERGDAT1ID() As String
                Get
                    ' ERGDAT1ID is a String column, separate from the Date column DATUMÄN1, and
                    ' nothing here converts between them.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERGDAT1IDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERGDAT1IDColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' ERGDAT2ID
            ''' Akte2004P5Center 2.Wohnungsänderung erstes Datum Eingabe/Anzeige
            ''' </summary>
            <DisplayName("ERGDAT2ID")>
            Public Property P5AKTE_ERGDAT2ID() As String
                Get
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERGDAT2IDColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_ERGDAT2IDColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' GJBER
            ''' Gschäftsjahr Berechtigung
            ''' </summary>
            <DisplayName("GJBER")>
            Public Property P5AKTE_GJBER() As String
                Get
                    ' GJBER is read as String. Any year arithmetic has to convert it first.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_GJBERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_GJBERColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' HAKTE
            ''' Direkte Arbeitsmittel
            ''' </summary>
            <DisplayName("HAKTE")>
            Public Property P5AKTE_HAKTE() As Short
                Get
                    ' HAKTE is Short, so values above 32,767 cannot be stored through this
                    ' property.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_HAKTEColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal Value As Short)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_HAKTEColumn, ModelColumn(Of Short)), Value)
                End Set
            End Property

            ''' <summary>
            ''' HERKUNFT
            ''' Wo wurde der Auftrag gefunden
            ''' </summary>
            <DisplayName("HERKUNFT")>
            Public Property P5AKTE_HERKUNFT() As String
                Get
                    ' HERKUNFT is a plain String column with the standard accessor pattern.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_HERKUNFTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_HERKUNFTColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' KLASSMRLEIT
            ''' MRLeiter/in 
            ''' </summary>
            <DisplayName("KLASSMRLEIT")>
            Public Property P5AKTE_KLASSMRLEIT() As String
                Get
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_KLASSMRLEITColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_KLASSMRLEITColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' LAGORT
            ''' Akten Lagerort
            ''' </summary>
            <DisplayName("LAGORT")>
            Public Property P5AKTE_LAGORT() As String
                Get
                    ' LAGORT and LAGORTDAT are written separately, so setting the location does
                    ' not stamp its date.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_LAGORTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_LAGORTColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' LAGORTDAT
            ''' Datum der Eingabe Lagerort
            ''' </summary>
            <DisplayName("LAGORTDAT")>
            Public Property P5AKTE_LAGORTDAT() As Date
                Get
                    ' LAGORTDAT is a Date, and its default-value behaviour matches the other Date
                    ' properties.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_LAGORTDATColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_LAGORTDATColumn, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' MASKBEZ
            ''' Maskenbezeichnung
            ''' </summary>
            <DisplayName("MASKBEZ")>
            Public Property P5AKTE_MASKBEZ() As String
                Get
                    ' MASKBEZ is read through the same P5AKTEView cast, so a row view attached to
                    ' another container fails here with InvalidCastException.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_MASKBEZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_MASKBEZColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' NAMEAGAN
            ''' Versichertengemeinschaft
            ''' </summary>
            <DisplayName("NAMEAGAN")>
            Public Property P5AKTE_NAMEAGAN() As String
                Get
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_NAMEAGANColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_NAMEAGANColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PKEY
            ''' Sekundär Primaerschluessel
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property P5AKTE_PKEY() As String
                Get
                    ' PKEY is an ordinary String property here. Any key uniqueness is enforced
                    ' outside these accessors.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_PKEYColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PRIOANZ
            ''' Priorität Anlasszeitraum
            ''' </summary>
            <DisplayName("PRIOANZ")>
            Public Property P5AKTE_PRIOANZ() As Long
                Get
                    ' PRIOANZ is Long but PRIOANZMAN below is Short, so moving a value from the
                    ' first to the second narrows it, and 50,000 would throw OverflowException.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOANZColumn, ModelColumn(Of Long)))
                End Get
                Set(ByVal Value As Long)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOANZColumn, ModelColumn(Of Long)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PRIOANZMAN
            ''' Priorität Anlasszeitraum Zeit
            ''' </summary>
            <DisplayName("PRIOANZMAN")>
            Public Property P5AKTE_PRIOANZMAN() As Short
                Get
                    ' PRIOANZMAN accepts only -32,768 to 32,767 through this setter's Short
                    ' parameter.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOANZMANColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal Value As Short)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOANZMANColumn, ModelColumn(Of Short)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PRIOAZISUZ
            ''' Priorität Anlasszeitraum  und SUZEIT
            ''' </summary>
            <DisplayName("PRIOAZISUZ")>
            Public Property P5AKTE_PRIOAZISUZ() As Short
                Get
                    ' PRIOAZISUZ is Short too, which makes three Short columns among the PRIO
                    ' properties and the counts above.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOAZISUZColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal Value As Short)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOAZISUZColumn, ModelColumn(Of Short)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PRIOBLGVRHBER
            ''' Pruefkattegorien Berechtigung
            ''' </summary>
            <DisplayName("PRIOBLGVRHBER")>
            Public Property P5AKTE_PRIOBLGVRHBER() As String
                Get
                    ' PRIOBLGVRHBER is a String column with no parsing in this class.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOBLGVRHBERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOBLGVRHBERColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PRIOTEILBER
            ''' Priorität Teil Betriebsnummer
            ''' </summary>
            <DisplayName("PRIOTEILBER")>
            Public Property P5AKTE_PRIOTEILBER() As String
                Get
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOTEILBERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_PRIOTEILBERColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' SENIOANZ
            ''' Seniorität Anlasszeitraum
            ''' </summary>
            <DisplayName("SENIOANZ")>
            Public Property P5AKTE_SENIOANZ() As Long
                Get
                    ' SENIOANZ is Long and SENIOANZMAN is Short, the same pairing as PRIOANZ. A
                    ' value of -40,000 fits the first but overflows the second.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_SENIOANZColumn, ModelColumn(Of Long)))
                End Get
                Set(ByVal Value As Long)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_SENIOANZColumn, ModelColumn(Of Long)), Value)
                End Set
            End Property

            ''' <summary>
            ''' SENIOANZMAN
            ''' Seniorität Anlasszeitraum Zeit
            ''' </summary>
            <DisplayName("SENIOANZMAN")>
            Public Property P5AKTE_SENIOANZMAN() As Short
                Get
                    ' The Short setter parameter means narrowing happens at the call site, before
                    ' [Set] runs.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_SENIOANZMANColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal Value As Short)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_SENIOANZMANColumn, ModelColumn(Of Short)), Value)
                End Set
            End Property

            ''' <summary>
            ''' SENIOSTBER
            ''' Seniorität Statusberechtigung
            ''' </summary>
            <DisplayName("SENIOSTBER")>
            Public Property P5AKTE_SENIOSTBER() As String
                Get
                    ' SENIOSTBER is read as a String column like the other BER-suffixed
                    ' properties.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_SENIOSTBERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_SENIOSTBERColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' STANDORT
            ''' Akten Standort
            ''' </summary>
            <DisplayName("STANDORT")>
            Public Property P5AKTE_STANDORT() As String
                Get
                    ' STANDORT and STANDORTDAT are set separately, just like LAGORT and its date.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_STANDORTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_STANDORTColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' STANDORTDAT
            ''' Datum der Eingabe Standort
            ''' </summary>
            <DisplayName("STANDORTDAT")>
            Public Property P5AKTE_STANDORTDAT() As Date
                Get
                    ' STANDORTDAT is a Date column, cast to ModelColumn(Of Date) before [Get].
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_STANDORTDATColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_STANDORTDATColumn, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' STATUSAKTDAT
            ''' Datum der Statusänderung der Akte 
            ''' </summary>
            <DisplayName("STATUSAKTDAT")>
            Public Property P5AKTE_STATUSAKTDAT() As Date
                Get
                    ' STATUSAKTDAT and STATUSSACHDAT are distinct Date columns. A status change on
                    ' one is not mirrored to the other by this class.
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_STATUSAKTDATColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_STATUSAKTDATColumn, ModelColumn(Of Date)), Value)
                End Set
            End Property

            ''' <summary>
            ''' STATUSSACHDAT
            ''' Datum der Statusänderung der Sache 
            ''' </summary>
            <DisplayName("STATUSSACHDAT")>
            Public Property P5AKTE_STATUSSACHDAT() As Date
                Get
                    Return [Get](DirectCast(CType(_container, P5AKTEView).P5AKTE_STATUSSACHDATColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal Value As Date)
                    ' The column is looked up again on each call here too, so a P5AKTERowView
                    ' whose _container is replaced writes into the new P5AKTEView's column from
                    ' then on.
                    [Set](DirectCast(CType(_container, P5AKTEView).P5AKTE_STATUSSACHDATColumn, ModelColumn(Of Date)), Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
