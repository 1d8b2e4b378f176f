' Exposes every column of an AKTE row as a typed read-write property, so callers and binding tools
' work with named values rather than column objects. Each accessor takes the same path: it casts
' the row's _container to the enclosing AKTEView and reads that view's column object for the
' field. It then casts the column to the generic column type matching the property and passes it
' to the row's inherited Get or Set. The column objects are reached through the view and are not
' held by the row, while the row's own Get and Set do the reading and writing. The DisplayName
' attributes set the captions that component-model consumers such as property grids show for each
' property.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports RW = PO7DataClassLibrary.BaseTypes.P6.AKTE
Namespace BaseTypes.P6.AKTE
    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class AKTERowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName gives component-model consumers the caption "DATVJ" instead of the
            ''' property name. Throughout the AKTE_ group the caption is the property name without
            ''' its AKTE_ prefix. The trailing underscore continues the line, so the attribute
            ''' applies to the property below.
            ''' </summary>
            <System.ComponentModel.DisplayName("DATVJ")> _
            Public Property AKTE_DATVJ() As System.String
                Get
                    ' CObj first turns _container into Object, so the DirectCast to AKTEView
                    ' compiles whatever _container's declared type is. At run time that cast
                    ' throws InvalidCastException if the row's container is not an AKTEView. Every
                    ' accessor in this row type uses the same cast, so none of them works on a row
                    ' held by any other view.
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_DATVJColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    ' The incoming value goes to the inherited Set unchanged, paired with the same
                    ' column object the getter uses, so reads and writes of AKTE_DATVJ address one
                    ' column. The property adds no check, trimming or conversion of its own.
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_DATVJColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' HAKTE is typed Int32, so the property type, the type argument in the getter's cast
            ''' and the one in the setter's cast must all name System.Int32.
            ''' </summary>
            <System.ComponentModel.DisplayName("HAKTE")> _
            Public Property AKTE_HAKTE() As System.Int32
                Get
                    ' DirectCast performs no conversion. If AKTE_HAKTEColumn returns a column
                    ' built with another type argument, say ModelColumn(Of Int64), the cast throws
                    ' InvalidCastException instead of widening. A change to a column's type on the
                    ' view therefore has to be repeated in both accessors here.
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HAKTEColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    ' A caller assigning Nothing to this Int32 property passes 0, because Nothing
                    ' converts to a value type's default in Visual Basic. Set therefore cannot
                    ' tell an explicit zero from a cleared value.
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HAKTEColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' String columns such as HERKUNFT accept Nothing as well as an empty string. The
            ''' property passes either to Set exactly as given, so any difference between the two is
            ''' decided by Set and the column, not here.
            ''' </summary>
            <System.ComponentModel.DisplayName("HERKUNFT")> _
            Public Property AKTE_HERKUNFT() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HERKUNFTColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HERKUNFTColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The four HIST..._LEGACY string properties keep the _LEGACY suffix in their captions
            ''' too, following the same prefix-stripping rule as the rest of the AKTE_ group.
            ''' </summary>
            <System.ComponentModel.DisplayName("HISTDTBER_LEGACY")> _
            Public Property AKTE_HISTDTBER_LEGACY() As System.String
                Get
                    ' The getter resolves the column anew on every read through _container and the
                    ' view's column property. Nothing is cached on the row, so a read uses
                    ' whatever column object the view returns at that moment.
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTDTBER_LEGACYColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTDTBER_LEGACYColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("HISTIDBER_LEGACY")> _
            Public Property AKTE_HISTIDBER_LEGACY() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTIDBER_LEGACYColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTIDBER_LEGACYColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("HISTINFOBER_LEGACY")> _
            Public Property AKTE_HISTINFOBER_LEGACY() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTINFOBER_LEGACYColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTINFOBER_LEGACYColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("HISTUSIDBER_LEGACY")> _
            Public Property AKTE_HISTUSIDBER_LEGACY() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTUSIDBER_LEGACYColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_HISTUSIDBER_LEGACYColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' IMAGE is the only Byte() property in this group. Because an array is a reference
            ''' type, Nothing is a legal value in both directions, and this code never substitutes
            ''' an empty array for it.
            ''' </summary>
            <System.ComponentModel.DisplayName("IMAGE")> _
            Public Property AKTE_IMAGE() As System.Byte()
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_IMAGEColumn, ModelColumn(Of System.Byte())))
                End Get
                Set(ByVal value As System.Byte())
                    ' The setter hands the caller's array reference to Set as is; this property
                    ' makes no copy of the bytes.
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_IMAGEColumn, ModelColumn(Of System.Byte())), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KLASSMRLEIT")> _
            Public Property AKTE_KLASSMRLEIT() As System.String
                Get
                    ' Traced for a row r, reading r.AKTE_KLASSMRLEIT evaluates
                    ' DirectCast(CObj(r._container), AKTEView).AKTE_KLASSMRLEITColumn. It casts
                    ' that to ModelColumn(Of String) and returns r.Get of that column.
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_KLASSMRLEITColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_KLASSMRLEITColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' DateTime is a value type, so this property has no null state of its own. Assigning
            ''' Nothing sends DateTime.MinValue to Set, and a read can only produce a DateTime,
            ''' never Nothing.
            ''' </summary>
            <System.ComponentModel.DisplayName("LAGORTDAT")> _
            Public Property AKTE_LAGORTDAT() As System.DateTime
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_LAGORTDATColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    ' The setter passes the caller's DateTime, including its Kind, to Set
                    ' untouched. Local and UTC values are not normalised here.
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_LAGORTDATColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property
            ''' <summary>
            ''' For plain string columns like MASKBEZ no conversion happens anywhere: the property
            ''' type, the column type argument and the value given to Set are all System.String.
            ''' </summary>
            <System.ComponentModel.DisplayName("MASKBEZ")> _
            Public Property AKTE_MASKBEZ() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_MASKBEZColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_MASKBEZColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NAMEAGAN")> _
            Public Property AKTE_NAMEAGAN() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_NAMEAGANColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_NAMEAGANColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' PDVSID follows the same string pattern. Its column is looked up by the
            ''' AKTE_PDVSIDColumn member of the view, so renaming that member requires changing both
            ''' accessors here.
            ''' </summary>
            <System.ComponentModel.DisplayName("PDVSID")> _
            Public Property AKTE_PDVSID() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PDVSIDColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PDVSIDColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' PKEY is exposed read-write like the other columns. Nothing in this accessor blocks
            ''' changing it on an existing row; whether Set permits that is decided there.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property AKTE_PKEY() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PKEYColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PKEYColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' PRIOANZ is Double, so its cast names ModelColumn(Of System.Double). NaN and
            ''' infinities pass through to Set unchanged, since the property does no range check.
            ''' </summary>
            <System.ComponentModel.DisplayName("PRIOANZ")> _
            Public Property AKTE_PRIOANZ() As System.Double
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PRIOANZColumn, ModelColumn(Of System.Double)))
                End Get
                Set(ByVal value As System.Double)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PRIOANZColumn, ModelColumn(Of System.Double)), value)
                End Set
            End Property
            ''' <summary>
            ''' PRIOANZMAN is Int32 while PRIOANZ next to it is Double. Assigning 2.5 to
            ''' AKTE_PRIOANZ keeps the fraction. Assigning 2.5 to AKTE_PRIOANZMAN under Option
            ''' Strict Off converts it with banker's rounding to 2 before Set sees it, and under
            ''' Option Strict On it does not compile.
            ''' </summary>
            <System.ComponentModel.DisplayName("PRIOANZMAN")> _
            Public Property AKTE_PRIOANZMAN() As System.Int32
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PRIOANZMANColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_PRIOANZMANColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("RT_TAXMEMO")> _
            Public Property AKTE_RT_TAXMEMO() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_RT_TAXMEMOColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_RT_TAXMEMOColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' SENIOANZ and SENIOANZMAN repeat the Double and Int32 pairing of PRIOANZ and
            ''' PRIOANZMAN, each with its own column type argument.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENIOANZ")> _
            Public Property AKTE_SENIOANZ() As System.Double
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_SENIOANZColumn, ModelColumn(Of System.Double)))
                End Get
                Set(ByVal value As System.Double)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_SENIOANZColumn, ModelColumn(Of System.Double)), value)
                End Set
            End Property
            ''' <summary>
            ''' As with PRIOANZMAN, Nothing or a fractional value arriving here has already become
            ''' an Int32 before Set is called.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENIOANZMAN")> _
            Public Property AKTE_SENIOANZMAN() As System.Int32
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_SENIOANZMANColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_SENIOANZMANColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' STANDORTDAT, STATUSAKTDAT, STATUSSACHDAT and STATUSTXDAT are consecutive DateTime
            ''' columns. Each has the same value-type behaviour described for LAGORTDAT, with
            ''' MinValue standing in for Nothing.
            ''' </summary>
            <System.ComponentModel.DisplayName("STANDORTDAT")> _
            Public Property AKTE_STANDORTDAT() As System.DateTime
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STANDORTDATColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STANDORTDATColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property
            ''' <summary>
            ''' Each date property reaches its own column object. Setting STATUSAKTDAT writes only
            ''' that column and leaves the neighbouring status dates as they were.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSAKTDAT")> _
            Public Property AKTE_STATUSAKTDAT() As System.DateTime
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSAKTDATColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSAKTDATColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSSACHDAT")> _
            Public Property AKTE_STATUSSACHDAT() As System.DateTime
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSSACHDATColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSSACHDATColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property
            ''' <summary>
            ''' STATUSTXDAT sits beside the string columns STATUSTXINFO and STATUSTXUSID, but they
            ''' are independent properties. Nothing here writes them together or checks them against
            ''' each other.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSTXDAT")> _
            Public Property AKTE_STATUSTXDAT() As System.DateTime
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSTXDATColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSTXDATColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property
            ''' <summary>
            ''' STATUSTXINFO is a string column read and written through its own
            ''' AKTE_STATUSTXINFOColumn member on the view.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSTXINFO")> _
            Public Property AKTE_STATUSTXINFO() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSTXINFOColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSTXINFOColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTXUSID")> _
            Public Property AKTE_STATUSTXUSID() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSTXUSIDColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_STATUSTXUSIDColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' UAKTE is Int32 like HAKTE, with the same conversion of Nothing to 0 on assignment.
            ''' </summary>
            <System.ComponentModel.DisplayName("UAKTE")> _
            Public Property AKTE_UAKTE() As System.Int32
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_UAKTEColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_UAKTEColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property
            ''' <summary>
            ''' UNIFLD is another string column with the standard accessor pair and no handling
            ''' specific to it.
            ''' </summary>
            <System.ComponentModel.DisplayName("UNIFLD")> _
            Public Property AKTE_UNIFLD() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_UNIFLDColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_UNIFLDColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Visual Basic identifiers may contain letters such as Ä. The property, the view's
            ''' column member AKTE_USERÄN1Column and the caption all keep the umlaut, so code that
            ''' builds these names from text must use the same character.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERÄN1")> _
            Public Property AKTE_USERÄN1() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERÄN1Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERÄN1Column, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' USERÄN2 and USERÄN3 repeat the USERÄN1 pattern. Each reaches a separate column, so
            ''' setting one changes none of the others.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERÄN2")> _
            Public Property AKTE_USERÄN2() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERÄN2Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERÄN2Column, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("USERÄN3")> _
            Public Property AKTE_USERÄN3() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERÄN3Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERÄN3Column, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' USERZU is the last property of the AKTE_ prefixed group. The groups after it carry
            ''' no AKTE_ prefix, but their columns are still fetched from the same enclosing view.
            ''' </summary>
            <System.ComponentModel.DisplayName("USERZU")> _
            Public Property AKTE_USERZU() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERZUColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).AKTE_USERZUColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property


            ''' <summary>
            ''' In each group after this point, the caption of the _VALUE property is the group name
            ''' plus _DESC rather than the property's own name. Anything that looks properties up by
            ''' DisplayName sees "C01VIELZWEL_DESC" here. The attribute ends without an underscore
            ''' because implicit line continuation after an attribute applies it to the next line.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWEL_DESC")>
            Public Property C01VIELZWEL_VALUE() As System.String
                Get
                    ' The getter follows the same two-step cast as the AKTE_ columns; only the
                    ' view member it reads, C01VIELZWEL_VALUEColumn, differs.
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The _VALUEDB property takes the bare group name "C01VIELZWEL" as its caption. The
            ''' caption a user sees therefore does not match the property name, and renaming either
            ''' side must keep this mapping.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWEL")>
            Public Property C01VIELZWEL_VALUEDB() As System.String
                Get
                    ' This getter reads only C01VIELZWEL_VALUEDBColumn. It does not derive its
                    ' result from C01VIELZWEL_VALUE, and the two values are stored and read
                    ' independently.
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE properties of every group use
            ''' their own property names as captions, unlike _VALUE and _VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWEL_VALUEFIC")>
            Public Property C01VIELZWEL_VALUEFIC() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("C01VIELZWEL_VALUEINFOCONDPARAM")>
            Public Property C01VIELZWEL_VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' C01VIELZWEL_VALUEQMODE ends the C01VIELZWEL group. That group has no numbered
            ''' _VALUE1 to _VALUE3 members, which the three groups after it do have.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWEL_VALUEQMODE")>
            Public Property C01VIELZWEL_VALUEQMODE() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWEL_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The C01VIELZWID group has the same members as C01VIELZWEL plus _VALUE1, _VALUE2 and
            ''' _VALUE3. Its _VALUE property is captioned "C01VIELZWID_DESC" by the same rule.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWID_DESC")>
            Public Property C01VIELZWID_VALUE() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The numbered members use their own names as captions, for example
            ''' "C01VIELZWID_VALUE1".
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWID_VALUE1")>
            Public Property C01VIELZWID_VALUE1() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUE1Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUE1Column, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' _VALUE2 is the only Double member of the group, and _VALUE1 and _VALUE3 are strings.
            ''' Its cast therefore names ModelColumn(Of System.Double), and a caller's Integer such
            ''' as 3 widens to 3.0 before reaching Set.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWID_VALUE2")>
            Public Property C01VIELZWID_VALUE2() As System.Double
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUE2Column, ModelColumn(Of System.Double)))
                End Get
                Set(ByVal value As System.Double)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUE2Column, ModelColumn(Of System.Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' C01VIELZWID_VALUE3 is a string like _VALUE1, read through its own column member on
            ''' the view.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWID_VALUE3")>
            Public Property C01VIELZWID_VALUE3() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUE3Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUE3Column, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The caption "C01VIELZWID" belongs to this _VALUEDB property, not to
            ''' C01VIELZWID_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWID")>
            Public Property C01VIELZWID_VALUEDB() As System.String
                Get
                    ' Writing r.C01VIELZWID_VALUEDB = "X" calls r.Set with the view's
                    ' C01VIELZWID_VALUEDBColumn and nothing else. No other member of the group,
                    ' such as _VALUE or _VALUE1, is updated by this accessor.
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayName("C01VIELZWID_VALUEFIC")>
            Public Property C01VIELZWID_VALUEFIC() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' _VALUEINFOCONDPARAM is a plain string here. The property neither parses nor
            ''' validates its content before passing it to Set.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWID_VALUEINFOCONDPARAM")>
            Public Property C01VIELZWID_VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' _VALUEQMODE closes the C01VIELZWID group and, like the other string members, passes
            ''' its value to Set without conversion.
            ''' </summary>
            <System.ComponentModel.DisplayName("C01VIELZWID_VALUEQMODE")>
            Public Property C01VIELZWID_VALUEQMODE() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).C01VIELZWID_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' ERFVIELZW1ID mirrors the C01VIELZWID group member for member, including the _DESC
            ''' caption on _VALUE and the bare-name caption on _VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW1ID_DESC")>
            Public Property ERFVIELZW1ID_VALUE() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUE1")>
            Public Property ERFVIELZW1ID_VALUE1() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUE1Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUE1Column, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' As in the C01VIELZWID group, _VALUE2 here is Double while its numbered neighbours
            ''' are strings. A type change must be made in the property type and in both casts
            ''' together.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUE2")>
            Public Property ERFVIELZW1ID_VALUE2() As System.Double
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUE2Column, ModelColumn(Of System.Double)))
                End Get
                Set(ByVal value As System.Double)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUE2Column, ModelColumn(Of System.Double)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUE3")>
            Public Property ERFVIELZW1ID_VALUE3() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUE3Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUE3Column, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' ERFVIELZW1ID_VALUEDB carries the caption "ERFVIELZW1ID", following the group-name
            ''' rule for _VALUEDB properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW1ID")>
            Public Property ERFVIELZW1ID_VALUEDB() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The getter and setter for _VALUEFIC pass the same ERFVIELZW1ID_VALUEFICColumn object
            ''' to Get and Set, keeping reads and writes on one column.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUEFIC")>
            Public Property ERFVIELZW1ID_VALUEFIC() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW1ID_VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' _VALUEQMODE ends the ERFVIELZW1ID group. Its caption equals the property name, as
            ''' for the other QMODE members.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW1ID_VALUEQMODE")>
            Public Property ERFVIELZW1ID_VALUEQMODE() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW1ID_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ERFVIELZW2ID is the last group and repeats the ERFVIELZW1ID layout. Its _VALUE
            ''' caption is "ERFVIELZW2ID_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW2ID_DESC")>
            Public Property ERFVIELZW2ID_VALUE() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUE1")>
            Public Property ERFVIELZW2ID_VALUE1() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUE1Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUE1Column, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' ERFVIELZW2ID_VALUE2 is Double. Reading it on a row whose container is not an
            ''' AKTEView fails at the first cast, before the Double column is ever fetched.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUE2")>
            Public Property ERFVIELZW2ID_VALUE2() As System.Double
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUE2Column, ModelColumn(Of System.Double)))
                End Get
                Set(ByVal value As System.Double)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUE2Column, ModelColumn(Of System.Double)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUE3")>
            Public Property ERFVIELZW2ID_VALUE3() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUE3Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUE3Column, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The _VALUEDB property is captioned with the bare group name "ERFVIELZW2ID",
            ''' consistent with the other three groups.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW2ID")>
            Public Property ERFVIELZW2ID_VALUEDB() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUEFIC")>
            Public Property ERFVIELZW2ID_VALUEFIC() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' _VALUEINFOCONDPARAM is stored as a string through its own column. Like every
            ''' accessor here, it resolves the column on each call rather than caching it.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW2ID_VALUEINFOCONDPARAM() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property
            ''' <summary>
            ''' ERFVIELZW2ID_VALUEQMODE is the last property of the row view. It uses the same Get
            ''' and Set path as every other accessor in this class.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERFVIELZW2ID_VALUEQMODE")>
            Public Property ERFVIELZW2ID_VALUEQMODE() As System.String
                Get
                    Return Me.Get(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    Me.Set(DirectCast(DirectCast(CObj(_container), AKTEView).ERFVIELZW2ID_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

        End Class

    End Class
End Namespace
