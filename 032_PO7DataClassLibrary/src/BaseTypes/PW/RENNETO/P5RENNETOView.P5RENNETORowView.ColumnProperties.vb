' Gives typed, named access to the cells of two row kinds that belong to P5RENNETOView:
' WBELSTSLRow rows of its nested WBELSTSLTable, and P5RENNETORowView rows of the view itself. No
' property keeps a value of its own. Each getter or setter casts the inherited _container to the
' owning table or view and takes the matching column object from it. It then passes that column to
' the inherited Get(Of T) or Set(Of T), with T equal to the property's type. A row must therefore
' be attached to a container of the right type before any property is used, and values pass
' between caller and base class keyed by the column object.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Model
Imports ObroFen.Extensions
Imports MOH = PatConstants.Constants.Meldungen.P5

Namespace BaseTypes.PW.RENNETO
    Partial Public Class P5RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class WBELSTSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class WBELSTSLRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' WBELSTSLRow keeps no field per column. Every property here goes through the
                ''' inherited _container to its WBELSTSLTable and lets that table's column object
                ''' select which cell the base Get or Set works on, so one row object serves every
                ''' column.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        ' DirectCast performs no conversion. A _container that is not a
                        ' WBELSTSLTable or a subclass throws InvalidCastException. A _container of
                        ' Nothing casts to Nothing, so the member access that follows throws
                        ' NullReferenceException.
                        Return [Get](Of String)(DirectCast(_container, WBELSTSLTable).REFPKEYColumn)
                    End Get
                    Set
                        ' The square brackets are needed because Set is a Visual Basic keyword;
                        ' with them the line calls the inherited Set(Of T) method. The setter has
                        ' no parameter list, so value is the implicit parameter that carries the
                        ' assigned string.
                        [Set](Of String)(DirectCast(_container, WBELSTSLTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer is a value type, so unlike the String properties of this row, the
                ''' getter's result can never be Nothing; callers cannot use Is Nothing to detect an
                ''' IDX that was never written.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, WBELSTSLTable).IDXColumn)
                    End Get
                    Set
                        ' The setter takes an Integer in the range -2147483648 to 2147483647. A
                        ' Long caller value such as 3000000000 must first be narrowed with CInt,
                        ' and CInt throws OverflowException for that number before Set is reached.
                        [Set](Of Integer)(DirectCast(_container, WBELSTSLTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' VALUE and the four VALUE-prefixed properties below are separate String columns.
                ''' Each setter passes a different column object to Set, so they address distinct
                ''' cells, and no property here derives one from another.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, WBELSTSLTable).VALUEColumn)
                    End Get
                    Set
                        ' Visual Basic names are case-insensitive, so value in this setter is the
                        ' implicit parameter, which shadows the VALUE property inside its own
                        ' accessor. The line stores the assigned argument and does not read the
                        ' property recursively.
                        [Set](Of String)(DirectCast(_container, WBELSTSLTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        ' String is a reference type, so this getter may hand back Nothing. Visual
                        ' Basic's = operator treats a Nothing string as equal to an empty one, so
                        ' use Is Nothing where the two must be told apart.
                        Return [Get](Of String)(DirectCast(_container, WBELSTSLTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, WBELSTSLTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, WBELSTSLTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, WBELSTSLTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, WBELSTSLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, WBELSTSLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Property VALUEDB() As String
                    Get
                        ' A getter and setter that named different table columns would still
                        ' compile but would read back a different cell than the one written. When
                        ' adding a column, use the same table column member in both accessors, as
                        ' every property of this row does.
                        Return [Get](Of String)(DirectCast(_container, WBELSTSLTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](Of String)(DirectCast(_container, WBELSTSLTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class P5RENNETORowView
            Inherits ModelRowView

            ''' <summary>
            ''' Every property of this row view converts _container to P5RENNETOView and then converts
            ''' the column to ModelColumn(Of T) for its own T. The row view therefore has to belong
            ''' to a P5RENNETOView, and T has to fit the column's element type, otherwise the
            ''' conversion fails. DisplayNameAttribute gives descriptor-based consumers the column
            ''' name without the P5RENNETO_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("ANSICHTJ03KURZ")>
            Public Property P5RENNETO_ANSICHTJ03KURZ As Short
                Get
                    ' MyBase.Get calls the base class's Get directly and skips any override of Get
                    ' in this class or a subclass. The setter's unqualified [Set] dispatches
                    ' normally, so behaviour added by overriding applies to writes through these
                    ' properties but not to reads.
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ANSICHTJ03KURZColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    ' Changing a property's type means editing T in six spots together: the
                    ' property type, Get(Of T), the getter's ModelColumn(Of T), the setter's value
                    ' parameter, Set(Of T) and the setter's ModelColumn(Of T). ModelColumn(Of
                    ' Short) and ModelColumn(Of Integer) are distinct closed generic types.
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ANSICHTJ03KURZColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            ''' <summary>
            ''' The DisplayName string is a separate literal. Renaming the property does not update
            ''' it, so descriptor-based consumers keep showing the old text until this string is
            ''' edited as well.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("AUSTEILKOS")>
            Public Property P5RENNETO_AUSTEILKOS As Short
                Get
                    ' Short holds -32768 to 32767. Under Option Strict Off, assigning the Boolean
                    ' True to a Short property stores -1, not 1, because Visual Basic converts
                    ' True to -1; CShort(True) gives the same result.
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_AUSTEILKOSColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    ' Both casts and the column lookup run on every get and set, and the row view
                    ' caches nothing. Whatever column object the view returns at the moment of the
                    ' call is the one passed to Set.
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_AUSTEILKOSColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("AUSTEILVAKTE")>
            Public Property P5RENNETO_AUSTEILVAKTE As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_AUSTEILVAKTEColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_AUSTEILVAKTEColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            ''' <summary>
            ''' Decimal keeps base-ten fractions exact, so 0.1D + 0.2D equals 0.3D here, unlike with
            ''' the Double-typed KURS and RT_ properties below.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("BANKSPESEN")>
            Public Property P5RENNETO_BANKSPESEN As Decimal
                Get
                    ' In Visual Basic, an expression that mixes Decimal and Double, such as this
                    ' amount times KURSNACHEURO, is evaluated as Double. Storing the product back
                    ' into a Decimal property needs CDec under Option Strict On and carries the
                    ' Double rounding with it.
                    Return MyBase.Get(Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_BANKSPESENColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_BANKSPESENColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("BEAZT")>
            Public Property P5RENNETO_BEAZT As Decimal
                Get
                    Return MyBase.Get(Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_BEAZTColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_BEAZTColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("BEMERKUNG")>
            Public Property P5RENNETO_BEMERKUNG As String
                Get
                    ' No length or content check happens here; the string reaches Set exactly as
                    ' given, so any limit on this column is left to Set or to callers.
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_BEMERKUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_BEMERKUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("BEZEICHNUNG")>
            Public Property P5RENNETO_BEZEICHNUNG As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("BRUTTOAUFT")>
            Public Property P5RENNETO_BRUTTOAUFT As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_BRUTTOAUFTColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_BRUTTOAUFTColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            ''' <summary>
            ''' Visual Basic identifiers may contain letters such as Ä, so the property, its
            ''' DisplayName string and the view's P5RENNETO_DATUMÄN1Column member all use that
            ''' character, and each must be spelled with it.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("DATUMÄN1")>
            Public Property P5RENNETO_DATUMÄN1 As Date
                Get
                    ' Date is a value type, so assigning Nothing to this property passes
                    ' Date.MinValue, midnight on 1 January of year 1, to Set rather than a null.
                    ' Through this property an empty date cannot be told apart from that value.
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMÄN1Column, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMÄN1Column, ModelColumn(Of Date)), value)
                End Set
            End Property


            ''' <summary>
            ''' DATUMÄN1, DATUMÄN2 and DATUMÄN3 are three independent Date columns; no code here
            ''' copies a value from one of them into another.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("DATUMÄN2")>
            Public Property P5RENNETO_DATUMÄN2 As Date
                Get
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMÄN2Column, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMÄN2Column, ModelColumn(Of Date)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("DATUMÄN3")>
            Public Property P5RENNETO_DATUMÄN3 As Date
                Get
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMÄN3Column, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMÄN3Column, ModelColumn(Of Date)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("DATUMZU")>
            Public Property P5RENNETO_DATUMZU As Date
                Get
                    ' Date values carry a time of day, so comparing two of these dates with = also
                    ' compares hours, minutes and seconds. Compare the Date part of each value to
                    ' match calendar days only.
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMZUColumn, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_DATUMZUColumn, ModelColumn(Of Date)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("EWSL")>
            Public Property P5RENNETO_EWSL As String
                Get
                    ' No check against any set of allowed values happens here; the setter forwards
                    ' whatever text it receives.
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_EWSLColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_EWSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' Long is a 64-bit integer with a maximum of 9223372036854775807, so the factor
            ''' properties take whole numbers only. CLng uses banker's rounding, so CLng(2.5) stores
            ''' 2 and CLng(3.5) stores 4.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("FAKTORNACHEURO")>
            Public Property P5RENNETO_FAKTORNACHEURO As Long
                Get
                    Return MyBase.Get(Of Long)(CType(CType(_container, P5RENNETOView).P5RENNETO_FAKTORNACHEUROColumn, ModelColumn(Of Long)))
                End Get
                Set(value As Long)
                    [Set](Of Long)(CType(CType(_container, P5RENNETOView).P5RENNETO_FAKTORNACHEUROColumn, ModelColumn(Of Long)), value)
                End Set
            End Property


            ''' <summary>
            ''' FAKTORNACHEURO and FAKTORVONEURO are separate Long columns, while KURSNACHEURO and
            ''' KURSVONEURO below are Double. No code here derives a factor from a rate, or one
            ''' direction from the other.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("FAKTORVONEURO")>
            Public Property P5RENNETO_FAKTORVONEURO As Long
                Get
                    Return MyBase.Get(Of Long)(CType(CType(_container, P5RENNETOView).P5RENNETO_FAKTORVONEUROColumn, ModelColumn(Of Long)))
                End Get
                Set(value As Long)
                    [Set](Of Long)(CType(CType(_container, P5RENNETOView).P5RENNETO_FAKTORVONEUROColumn, ModelColumn(Of Long)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("FWSL")>
            Public Property P5RENNETO_FWSL As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_FWSLColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_FWSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' ISDEAKTIV is typed Short rather than Boolean. Where Option Strict Off lets a Short
            ''' stand as a condition, any nonzero value, whether 1 or -1, counts as True.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("ISDEAKTIV")>
            Public Property P5RENNETO_ISDEAKTIV As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ISDEAKTIVColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ISDEAKTIVColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("ISMUSTERMASKE")>
            Public Property P5RENNETO_ISMUSTERMASKE As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ISMUSTERMASKEColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ISMUSTERMASKEColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("KSLBETRAG")>
            Public Property P5RENNETO_KSLBETRAG As Decimal
                Get
                    Return MyBase.Get(Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_KSLBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_KSLBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property


            ''' <summary>
            ''' Double is binary floating point: 0.1 + 0.2 gives 0.30000000000000004. Exact = tests
            ''' on these rates or on the RT_ Double values below can fail where the Decimal
            ''' properties would compare exactly.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("KURSNACHEURO")>
            Public Property P5RENNETO_KURSNACHEURO As Double
                Get
                    Return MyBase.Get(Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_KURSNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_KURSNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("KURSVONEURO")>
            Public Property P5RENNETO_KURSVONEURO As Double
                Get
                    Return MyBase.Get(Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_KURSVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_KURSVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("LEISTART")>
            Public Property P5RENNETO_LEISTART As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_LEISTARTColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_LEISTARTColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' NICHTWBELASTEN and WBELASTEN are separate Short columns. Each setter passes only its
            ''' own column to Set, and no code here derives one from the other, so keeping them
            ''' consistent rests with callers.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("NICHTWBELASTEN")>
            Public Property P5RENNETO_NICHTWBELASTEN As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_NICHTWBELASTENColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_NICHTWBELASTENColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            ''' <summary>
            ''' PKEY is settable like any other column. This property does not stop a caller from
            ''' overwriting it, and it does not check that values are unique across rows.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("PKEY")>
            Public Property P5RENNETO_PKEY As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("RGAUSGNR")>
            Public Property P5RENNETO_RGAUSGNR As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGAUSGNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGAUSGNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("RGDATUM")>
            Public Property P5RENNETO_RGDATUM As Date
                Get
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGDATUMColumn, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGDATUMColumn, ModelColumn(Of Date)), value)
                End Set
            End Property


            ''' <summary>
            ''' RGDATUMVORG is a String, not a Date like RGDATUM above. This property does no
            ''' parsing or date validation, so the text reaches Set exactly as the caller supplied
            ''' it.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("RGDATUMVORG")>
            Public Property P5RENNETO_RGDATUMVORG As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGDATUMVORGColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGDATUMVORGColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("RGEINGNR")>
            Public Property P5RENNETO_RGEINGNR As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGEINGNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RGEINGNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' Only the P5RENNETO_ prefix is dropped from the display name, so descriptor-based
            ''' consumers see RT_ABRCDART, not ABRCDART.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("RT_ABRCDART")>
            Public Property P5RENNETO_RT_ABRCDART As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_ABRCDARTColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_ABRCDARTColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("RT_BEAGS")>
            Public Property P5RENNETO_RT_BEAGS As Double
                Get
                    Return MyBase.Get(Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_BEAGSColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_BEAGSColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            ''' <summary>
            ''' RT_EWBRUTTOSUM, RT_EWNETTOSUM and RT_EWUSTSUM are stored independently, and no code
            ''' here computes any of them from the others. A caller changing one must update the
            ''' rest itself if they are to agree.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("RT_EWBRUTTOSUM")>
            Public Property P5RENNETO_RT_EWBRUTTOSUM As Double
                Get
                    Return MyBase.Get(Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_EWBRUTTOSUMColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_EWBRUTTOSUMColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("RT_EWNETTOSUM")>
            Public Property P5RENNETO_RT_EWNETTOSUM As Double
                Get
                    Return MyBase.Get(Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_EWNETTOSUMColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_EWNETTOSUMColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("RT_EWUSTSUM")>
            Public Property P5RENNETO_RT_EWUSTSUM As Double
                Get
                    ' Double can also hold NaN and infinities, which Decimal cannot. In Double
                    ' arithmetic, 1.0 / 0 yields Infinity rather than an exception, and such a
                    ' value would be passed to Set unchanged.
                    Return MyBase.Get(Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_EWUSTSUMColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    [Set](Of Double)(CType(CType(_container, P5RENNETOView).P5RENNETO_RT_EWUSTSUMColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("STATUS")>
            Public Property P5RENNETO_STATUS As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_STATUSColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_STATUSColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' Nothing in this property checks that a STOBEZPKEY value matches the PKEY of any row.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("STOBEZPKEY")>
            Public Property P5RENNETO_STOBEZPKEY As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_STOBEZPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_STOBEZPKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' STORNIERT and STORNO are distinct Short columns; setting one through these
            ''' properties does not set the other.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("STORNIERT")>
            Public Property P5RENNETO_STORNIERT As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_STORNIERTColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_STORNIERTColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("STORNO")>
            Public Property P5RENNETO_STORNO As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_STORNOColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_STORNOColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("STUNDENSATZ")>
            Public Property P5RENNETO_STUNDENSATZ As Decimal
                Get
                    ' Decimal holds up to 28 or 29 significant digits but no NaN or infinity. An
                    ' overflow such as Decimal.MaxValue + 1D throws OverflowException in the
                    ' caller before this setter is reached.
                    Return MyBase.Get(Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_STUNDENSATZColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_STUNDENSATZColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("TAXKY")>
            Public Property P5RENNETO_TAXKY As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_TAXKYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_TAXKYColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("USERÄN1")>
            Public Property P5RENNETO_USERÄN1 As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("USERÄN2")>
            Public Property P5RENNETO_USERÄN2 As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("USERÄN3")>
            Public Property P5RENNETO_USERÄN3 As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("USERZU")>
            Public Property P5RENNETO_USERZU As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' USTBETR is Short, so fractional amounts must be narrowed before assignment. CShort
            ''' rounds half to even, giving 20 for 19.5D and 18 for 18.5D, and it throws
            ''' OverflowException above 32767.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("USTBETR")>
            Public Property P5RENNETO_USTBETR As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_USTBETRColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_USTBETRColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("VAKTE")>
            Public Property P5RENNETO_VAKTE As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_VAKTEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_VAKTEColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("WBELASTEN")>
            Public Property P5RENNETO_WBELASTEN As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTENColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTENColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            ''' <summary>
            ''' WBELASTENDT and WBELASTETDT are separate Date columns; nothing here sets either of
            ''' them when WBELASTEN or WBELASTET changes.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("WBELASTENDT")>
            Public Property P5RENNETO_WBELASTENDT As Date
                Get
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTENDTColumn, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTENDTColumn, ModelColumn(Of Date)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("WBELASTET")>
            Public Property P5RENNETO_WBELASTET As Short
                Get
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTETColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTETColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("WBELASTETDT")>
            Public Property P5RENNETO_WBELASTETDT As Date
                Get
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTETDTColumn, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELASTETDTColumn, ModelColumn(Of Date)), value)
                End Set
            End Property


            ''' <summary>
            ''' WBELBRUTTO, WBELMWST and WBELNETTO are three independent Decimal columns; no code
            ''' here computes or checks any of them against the others.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("WBELBRUTTO")>
            Public Property P5RENNETO_WBELBRUTTO As Decimal
                Get
                    Return MyBase.Get(Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELBRUTTOColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELBRUTTOColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("WBELMWST")>
            Public Property P5RENNETO_WBELMWST As Decimal
                Get
                    Return MyBase.Get(Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELMWSTColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELMWSTColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("WBELNETTO")>
            Public Property P5RENNETO_WBELNETTO As Decimal
                Get
                    Return MyBase.Get(Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELNETTOColumn, ModelColumn(Of Decimal)))
                End Get
                Set(value As Decimal)
                    [Set](Of Decimal)(CType(CType(_container, P5RENNETOView).P5RENNETO_WBELNETTOColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("ZHLFAELLDT")>
            Public Property P5RENNETO_ZHLFAELLDT As Date
                Get
                    Return MyBase.Get(Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_ZHLFAELLDTColumn, ModelColumn(Of Date)))
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(CType(_container, P5RENNETOView).P5RENNETO_ZHLFAELLDTColumn, ModelColumn(Of Date)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("ZHLLSTNR")>
            Public Property P5RENNETO_ZHLLSTNR As String
                Get
                    Return MyBase.Get(Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_ZHLLSTNRColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](Of String)(CType(CType(_container, P5RENNETOView).P5RENNETO_ZHLLSTNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            <System.ComponentModel.DisplayNameAttribute("ZHLVERANL")>
            Public Property P5RENNETO_ZHLVERANL As Short
                Get
                    ' The getter returns whatever the base Get(Of Short) yields, with no
                    ' defaulting or range check applied here.
                    Return MyBase.Get(Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ZHLVERANLColumn, ModelColumn(Of Short)))
                End Get
                Set(value As Short)
                    ' The setter adds no error handling of its own. An exception from either cast
                    ' is raised before Set is called, so nothing is passed on, and the exception
                    ' reaches the caller.
                    [Set](Of Short)(CType(CType(_container, P5RENNETOView).P5RENNETO_ZHLVERANLColumn, ModelColumn(Of Short)), value)
                End Set
            End Property


        End Class

    End Class


End Namespace
