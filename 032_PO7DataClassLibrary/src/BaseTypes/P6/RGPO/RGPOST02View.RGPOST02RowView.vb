' Exposes each column of the RGPOST02 model view as a typed property on a row view, so code and
' data-bound UI can read and write one row by property name. Every getter and setter takes the
' inherited _container, casts it to RGPOST02View to reach that view's column member, casts the
' column to ModelColumn of the property's type, and passes it to the inherited Get or Set. This
' row view declares no fields, so the values live wherever Get and Set keep them. The DisplayName
' attributes supply the captions that System.ComponentModel property descriptors report, and for
' several columns the caption differs from the property name. Option Strict On is why every
' conversion is written out with CType.
Option Explicit On
Option Infer Off

Option Strict On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGPO

Partial Public Class RGPOST02View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGPOST02RowView
        Inherits ModelRowView

#Region "Columns in Table RGPOST02"

        ''' <summary>
        ''' For the eleven RGPOST02_ properties, the caption is the property name without its
        ''' RGPOST02_ prefix. For example, RGPOST02_FAKTOR appears as FAKTOR in a grid header built
        ''' from property descriptors.
        ''' </summary>
        <DisplayName("FAKTOR")>
        Public Property RGPOST02_FAKTOR As Decimal
            Get
                ' The outer CType narrows _container to RGPOST02View. It throws
                ' InvalidCastException when the row belongs to a container of any other type. If
                ' the container is Nothing, the member access that follows raises
                ' NullReferenceException instead.
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_FAKTORColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                ' Getter and setter must name the same column member and the same ModelColumn type
                ' argument. If an edit points them at different columns, reads and writes go to
                ' different places without any compile error. Assigning Nothing to this Decimal
                ' property passes 0D, because VB converts Nothing to a value type's default.
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_FAKTORColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' The property type must match the ModelColumn type argument in both accessors. Writing
        ''' ModelColumn(Of Double) in a Decimal getter would fail to compile under Option Strict On,
        ''' because returning a Double as Decimal is a narrowing conversion.
        ''' </summary>
        <DisplayName("FREMDWBTR")>
        Public Property RGPOST02_FREMDWBTR As Decimal
            Get
                ' The container and column are looked up again on every access rather than cached
                ' in the row. The row therefore always uses whatever column object its current
                ' container exposes at that moment.
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_FREMDWBTRColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_FREMDWBTRColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' Of the eleven RGPOST02_ properties, eight are Decimal, two are Double and one is String.
        ''' Callers combining them in arithmetic have to keep those types in mind.
        ''' </summary>
        <DisplayName("OPWBTR")>
        Public Property RGPOST02_OPWBTR As Decimal
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_OPWBTRColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                ' Like every setter here, this one hands the value to Set unchanged, with no range
                ' check, rounding or sign check. Negative and zero Decimals pass through as given.
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_OPWBTRColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' This property and RGPOST02_WKURSVONEURO are the only Double columns in the row. Under
        ''' Option Strict On, turning their values into Decimal needs an explicit CDec or CType.
        ''' Going the other way, from Decimal to Double, is widening and therefore implicit.
        ''' </summary>
        <DisplayName("WKURSNACHEURO")>
        Public Property RGPOST02_WKURSNACHEURO As Double
            Get
                ' The typed column is ModelColumn(Of Double), so Get's result comes back as
                ' Double. In VB, multiplying it with any Decimal property of this row yields a
                ' Double, so that whole expression is computed in binary floating point rather
                ' than decimal.
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_WKURSNACHEUROColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                ' Assigning Nothing here stores 0.0. Double.NaN and the infinities are ordinary
                ' Double values and reach Set exactly as given.
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_WKURSNACHEUROColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        ''' <summary>
        ''' Although it sits beside the Double RGPOST02_WKURSNACHEURO, this column is Decimal. The
        ''' same Double-then-Decimal pairing repeats below with RGPOST02_WKURSVONEURO and
        ''' RGPOST02_WFAKTORVONEURO.
        ''' </summary>
        <DisplayName("WFAKTORNACHEURO")>
        Public Property RGPOST02_WFAKTORNACHEURO As Decimal
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_WFAKTORNACHEUROColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_WFAKTORNACHEUROColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the second and last Double column. Its accessors follow exactly the same cast
        ''' chain as the Decimal ones, with only the ModelColumn type argument changed.
        ''' </summary>
        <DisplayName("WKURSVONEURO")>
        Public Property RGPOST02_WKURSVONEURO As Double
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_WKURSVONEUROColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_WKURSVONEUROColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        <DisplayName("WFAKTORVONEURO")>
        Public Property RGPOST02_WFAKTORVONEURO As Decimal
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_WFAKTORVONEUROColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_WFAKTORVONEUROColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <DisplayName("AUSLFKT")>
        Public Property RGPOST02_AUSLFKT As Decimal
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_AUSLFKTColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_AUSLFKTColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <DisplayName("RABATT")>
        Public Property RGPOST02_RABATT As Decimal
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_RABATTColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_RABATTColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' RGPOST02_PREISST is the only String among the RGPOST02_ columns. Nothing and an empty
        ''' string both go to Set as given, because this property does not normalise between them.
        ''' </summary>
        <DisplayName("PREISST")>
        Public Property RGPOST02_PREISST As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_PREISSTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_PREISSTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' RGPOST02_RGWBTR is the last of the eleven RGPOST02_ properties. Every property after it
        ''' belongs to a family of String properties sharing one code prefix.
        ''' </summary>
        <DisplayName("RGWBTR")>
        Public Property RGPOST02_RGWBTR As Decimal
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).RGPOST02_RGWBTRColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(CType(CType(_container, RGPOST02View).RGPOST02_RGWBTRColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        ''' <summary>
        ''' From here on, each code prefix has a family of String properties. The plain _VALUE
        ''' property is captioned PREFIX_DESC, and the _VALUEDB property is captioned with the bare
        ''' prefix. For example, a bound grid shows ABRCODE_VALUE under the header ABRCODE_DESC and
        ''' ABRCODE_VALUEDB under ABRCODE.
        ''' </summary>
        <DisplayName("ABRCODE_DESC")>
        Public Property ABRCODE_VALUE As String
            Get
                ' This getter follows the same path as the numeric ones, with the column typed
                ' ModelColumn(Of String). The property adds no trimming or defaulting to whatever
                ' string Get yields.
                Return Me.Get(CType(CType(_container, RGPOST02View).ABRCODE_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).ABRCODE_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' For the _VALUEFIC, _VALUEQMODE, _VALUEINFOCONDPARAM and _VALUE1 properties, the caption
        ''' equals the property name. Only _VALUE and _VALUEDB are relabelled.
        ''' </summary>
        <DisplayName("ABRCODE_VALUEFIC")>
        Public Property ABRCODE_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).ABRCODE_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).ABRCODE_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ABRCODE_VALUEQMODE")>
        Public Property ABRCODE_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).ABRCODE_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).ABRCODE_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("ABRCODE_VALUEINFOCONDPARAM")>
        Public Property ABRCODE_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).ABRCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).ABRCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Code that looks up properties by caption must search for ABRCODE. Code that uses
        ''' reflection or TypeDescriptor.GetProperties by name must use ABRCODE_VALUEDB. Mixing the
        ''' two finds nothing.
        ''' </summary>
        <DisplayName("ABRCODE")>
        Public Property ABRCODE_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).ABRCODE_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).ABRCODE_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Only the ABRCODE and BEAGRU families carry a _VALUE1 property. BTRCODE, FREMDWSL,
        ''' IDCODE, KNDAKTIVCD and KNDCODE stop at _VALUEDB, and SECID has only _VALUE and
        ''' _VALUEFIC.
        ''' </summary>
        <DisplayName("ABRCODE_VALUE1")>
        Public Property ABRCODE_VALUE1 As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).ABRCODE_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).ABRCODE_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' BEAGRU repeats ABRCODE's six-property layout, including the BEAGRU_DESC caption on
        ''' BEAGRU_VALUE and the bare BEAGRU caption on BEAGRU_VALUEDB.
        ''' </summary>
        <DisplayName("BEAGRU_DESC")>
        Public Property BEAGRU_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BEAGRU_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BEAGRU_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEAGRU_VALUEFIC")>
        Public Property BEAGRU_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BEAGRU_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BEAGRU_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEAGRU_VALUEQMODE")>
        Public Property BEAGRU_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BEAGRU_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BEAGRU_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEAGRU_VALUEINFOCONDPARAM")>
        Public Property BEAGRU_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BEAGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BEAGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEAGRU")>
        Public Property BEAGRU_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BEAGRU_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BEAGRU_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BEAGRU_VALUE1")>
        Public Property BEAGRU_VALUE1 As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BEAGRU_VALUE1Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BEAGRU_VALUE1Column, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' BTRCODE has five properties in the same order as ABRCODE, with no _VALUE1. Code that
        ''' walks the families generically cannot assume that every prefix has six members.
        ''' </summary>
        <DisplayName("BTRCODE_DESC")>
        Public Property BTRCODE_VALUE As String
            Get
                ' Each family member reads its own column member on RGPOST02View, named after the
                ' property plus Column, such as BTRCODE_VALUEColumn here. Adding a family member
                ' therefore needs a matching column on the view as well as a property here.
                Return Me.Get(CType(CType(_container, RGPOST02View).BTRCODE_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BTRCODE_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BTRCODE_VALUEFIC")>
        Public Property BTRCODE_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BTRCODE_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BTRCODE_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BTRCODE_VALUEQMODE")>
        Public Property BTRCODE_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BTRCODE_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BTRCODE_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("BTRCODE_VALUEINFOCONDPARAM")>
        Public Property BTRCODE_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BTRCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BTRCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The _VALUEDB property is the only member of this family whose caption is the bare
        ''' prefix, so a grid shows it under the header BTRCODE.
        ''' </summary>
        <DisplayName("BTRCODE")>
        Public Property BTRCODE_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).BTRCODE_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).BTRCODE_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' FREMDWSL follows the five-property BTRCODE layout. Its captions are FREMDWSL_DESC for
        ''' FREMDWSL_VALUE and FREMDWSL for FREMDWSL_VALUEDB.
        ''' </summary>
        <DisplayName("FREMDWSL_DESC")>
        Public Property FREMDWSL_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("FREMDWSL_VALUEFIC")>
        Public Property FREMDWSL_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("FREMDWSL_VALUEQMODE")>
        Public Property FREMDWSL_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("FREMDWSL_VALUEINFOCONDPARAM")>
        Public Property FREMDWSL_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As with the other families, the property name FREMDWSL_VALUEDB and the caption FREMDWSL
        ''' differ. Binding by member name needs the former, and header text shows the latter.
        ''' </summary>
        <DisplayName("FREMDWSL")>
        Public Property FREMDWSL_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).FREMDWSL_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' IDCODE is another five-property family without _VALUE1, captioned IDCODE_DESC on
        ''' IDCODE_VALUE.
        ''' </summary>
        <DisplayName("IDCODE_DESC")>
        Public Property IDCODE_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).IDCODE_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).IDCODE_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDCODE_VALUEFIC")>
        Public Property IDCODE_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).IDCODE_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).IDCODE_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDCODE_VALUEQMODE")>
        Public Property IDCODE_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).IDCODE_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).IDCODE_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDCODE_VALUEINFOCONDPARAM")>
        Public Property IDCODE_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).IDCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).IDCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDCODE")>
        Public Property IDCODE_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).IDCODE_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).IDCODE_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KNDAKTIVCD follows the same five-property layout. Its _VALUE and _VALUEDB properties are
        ''' captioned KNDAKTIVCD_DESC and KNDAKTIVCD.
        ''' </summary>
        <DisplayName("KNDAKTIVCD_DESC")>
        Public Property KNDAKTIVCD_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDAKTIVCD_VALUEFIC")>
        Public Property KNDAKTIVCD_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDAKTIVCD_VALUEQMODE")>
        Public Property KNDAKTIVCD_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDAKTIVCD_VALUEINFOCONDPARAM")>
        Public Property KNDAKTIVCD_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDAKTIVCD")>
        Public Property KNDAKTIVCD_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDAKTIVCD_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KNDCODE is the last complete family. Its last member, KNDCODE_VALUEDB, is captioned
        ''' KNDCODE.
        ''' </summary>
        <DisplayName("KNDCODE_DESC")>
        Public Property KNDCODE_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDCODE_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDCODE_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDCODE_VALUEFIC")>
        Public Property KNDCODE_VALUEFIC As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDCODE_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDCODE_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDCODE_VALUEQMODE")>
        Public Property KNDCODE_VALUEQMODE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDCODE_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDCODE_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDCODE_VALUEINFOCONDPARAM")>
        Public Property KNDCODE_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).KNDCODE_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KNDCODE")>
        Public Property KNDCODE_VALUEDB As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).KNDCODE_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' Like every setter here, this one passes Nothing straight to Set, since String is
                ' a reference type and no default is substituted.
                Me.Set(CType(CType(_container, RGPOST02View).KNDCODE_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' SECID has only two properties, SECID_VALUE captioned SECID_DESC and SECID_VALUEFIC.
        ''' There is no SECID_VALUEDB, so no property in this row is captioned plain SECID.
        ''' </summary>
        <DisplayName("SECID_DESC")>
        Public Property SECID_VALUE As String
            Get
                Return Me.Get(CType(CType(_container, RGPOST02View).SECID_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(CType(CType(_container, RGPOST02View).SECID_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("SECID_VALUEFIC")>
        Public Property SECID_VALUEFIC As String
            Get
                ' Like every accessor in the row, this getter depends on the row's container being
                ' an RGPOST02View that exposes SECID_VALUEFICColumn. This is the last column the
                ' row view exposes.
                Return Me.Get(CType(CType(_container, RGPOST02View).SECID_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' This setter ends the region. Any further column needs its own property here,
                ' built on the same double cast, plus a matching DisplayName.
                Me.Set(CType(CType(_container, RGPOST02View).SECID_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

#End Region

    End Class

End Class

End Namespace
