' Adds typed read/write properties to the nested P5AKTERowView row class, each one bound to a
' column object that the enclosing P5AKTEView exposes. A getter passes that column to the generic
' Get(Of T), and a setter passes the same column with the new value to Set(Of T). No values are
' stored in this part of the class, so all cell storage stays behind those two calls. Each access
' reaches the column through _container cast to P5AKTEView, so a row must be attached to a
' P5AKTEView before any property here is used. The members fall into P5AKTE_ columns, AKTEEX01_
' columns, and keyed groups (FEGRUCAPTIONIDBER, ERFVIELZW1ID, ERFVIELZW2ID, LANDSL, NAMEAGANID)
' whose members differ only by suffix.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
 Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5AKTERowView
        Inherits ModelRowView

#Region "Fields"

        ''' <summary>
        ''' Components that read DisplayNameAttribute through TypeDescriptor, such as a
        ''' PropertyGrid, show this caption. Here the caption drops the P5AKTE_ prefix, so users see
        ''' STATUSTXDAT while code and reflection-based binding still use the full property name.
        ''' </summary>
        <DisplayName("STATUSTXDAT")>
        Public Property P5AKTE_STATUSTXDAT As DateTime
            Get
                ' A column object, not a name string, selects the cell, so a misspelled column
                ' fails at compile time rather than at run time. DirectCast throws
                ' InvalidCastException if _container holds another type. If _container is Nothing,
                ' the cast yields Nothing and reading the column property raises
                ' NullReferenceException.
                Return Me.Get(Of DateTime)(DirectCast(_container, P5AKTEView).P5AKTE_STATUSTXDATColumn)
            End Get
            Set(value As DateTime)
                ' The setter passes the same column and type argument as the getter, so a value
                ' written here reads back through the same path. DateTime is a value type, so a VB
                ' caller that assigns Nothing actually sends the default DateTime (year 1, January
                ' 1), not a null.
                Me.Set(Of DateTime)(DirectCast(_container, P5AKTEView).P5AKTE_STATUSTXDATColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This follows the same getter/setter pattern with String as the type argument, and the
        ''' caption again drops the P5AKTE_ prefix.
        ''' </summary>
        <DisplayName("STATUSTXINFO")>
        Public Property P5AKTE_STATUSTXINFO As String
            Get
                ' Whether an unset cell comes back as Nothing or as an empty string is decided by
                ' Get(Of String), not by this property, so callers should handle both.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_STATUSTXINFOColumn)
            End Get
            Set(value As String)
                ' The value is handed over unchanged, with no trimming and no length check in this
                ' property. Any size limit therefore comes from the column or the storage behind
                ' Set(Of T).
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_STATUSTXINFOColumn, value)
            End Set
        End Property

        <DisplayName("STATUSTXUSID")>
        Public Property P5AKTE_STATUSTXUSID As String
            Get
                ' The column is looked up through _container on every call and never cached in the
                ' row. If the container changes, the next access uses the new container's column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_STATUSTXUSIDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_STATUSTXUSIDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each P5AKTE_ property maps one-to-one to a P5AKTE_…Column member of P5AKTEView. Renaming
        ''' either side requires renaming the other, or this file no longer compiles.
        ''' </summary>
        <DisplayName("THESAUREN")>
        Public Property P5AKTE_THESAUREN As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_THESAURENColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_THESAURENColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the only property in the file typed Short.
        ''' </summary>
        <DisplayName("UAKTE")>
        Public Property P5AKTE_UAKTE As Short
            Get
                ' Short is a 16-bit signed type, so the range is -32768 to 32767. A caller
                ' converting a larger Integer to Short gets an OverflowException under VB's
                ' default overflow checking before Set is reached.
                Return Me.Get(Of Short)(DirectCast(_container, P5AKTEView).P5AKTE_UAKTEColumn)
            End Get
            Set(value As Short)
                ' Both accessors must keep Short. Widening only one of them would make the write
                ' and read paths disagree on the type used for this column.
                Me.Set(Of Short)(DirectCast(_container, P5AKTEView).P5AKTE_UAKTEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Plain String column; its caption is the bare column name.
        ''' </summary>
        <DisplayName("UNIFLD")>
        Public Property P5AKTE_UNIFLD As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_UNIFLDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_UNIFLDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The identifier contains the letter Ä, which VB allows in names. It must match
        ''' P5AKTE_USERÄN1Column on P5AKTEView character for character, so a tool that rewrites
        ''' non-ASCII letters would break the build.
        ''' </summary>
        <DisplayName("USERÄN1")>
        Public Property P5AKTE_USERÄN1 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERÄN1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERÄN1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Second of three numbered USERÄN properties; each reads its own column, and they share no
        ''' state.
        ''' </summary>
        <DisplayName("USERÄN2")>
        Public Property P5AKTE_USERÄN2 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERÄN2Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERÄN2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Third numbered USERÄN property, also backed by a separate column.
        ''' </summary>
        <DisplayName("USERÄN3")>
        Public Property P5AKTE_USERÄN3 As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERÄN3Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERÄN3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' String column whose caption is the column name without prefix.
        ''' </summary>
        <DisplayName("USERZU")>
        Public Property P5AKTE_USERZU As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERZUColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_USERZUColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern, String typed, caption without prefix.
        ''' </summary>
        <DisplayName("UZBER")>
        Public Property P5AKTE_UZBER As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_UZBERColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_UZBERColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern, String typed, caption without prefix.
        ''' </summary>
        <DisplayName("WICHTUNGBER")>
        Public Property P5AKTE_WICHTUNGBER As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_WICHTUNGBERColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_WICHTUNGBERColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last property with the P5AKTE_ prefix; the AKTEEX01_ properties follow.
        ''' </summary>
        <DisplayName("ZUOBER")>
        Public Property P5AKTE_ZUOBER As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_ZUOBERColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).P5AKTE_ZUOBERColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bearbeitungsgrund
        ''' </summary>
        <DisplayName("AKTEEX01_ABLG")>
        Public Property AKTEEX01_ABLG As String
            Get
                ' From here on, AKTEEX01_ properties keep the full property name as their caption,
                ' unlike the P5AKTE_ group above. The one exception is AKTEEX01_VALUE further
                ' down.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_ABLGColumn)
            End Get
            Set(value As String)
                ' Set(Of String) receives the text exactly as the caller passed it.
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_ABLGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bearbeitungsziel/ Projektkurzbezeichnung
        ''' </summary>
        <DisplayName("AKTEEX01_APBEM")>
        Public Property AKTEEX01_APBEM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APBEMColumn)
            End Get
            Set(value As String)
                ' Like the other String setters, this passes Nothing through if a caller assigns
                ' it. How Nothing is stored depends on Set(Of T).
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APBEMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: eMail Adresse des externen Ansprechpartners bei Patente-Organisation
        ''' </summary>
        <DisplayName("AKTEEX01_APEMAIL")>
        Public Property AKTEEX01_APEMAIL As String
            Get
                ' The value is read back as an opaque String; no address format is checked
                ' anywhere in this property.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APEMAILColumn)
            End Get
            Set(value As String)
                ' Writing accepts any text, so callers that need a valid format must check it
                ' before assigning.
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APEMAILColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: Name des externen Ansprechpartners bei Patente-Organisation
        ''' </summary>
        <DisplayName("AKTEEX01_APNAME")>
        Public Property AKTEEX01_APNAME As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APNAMEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APNAMEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: Telefonnummer des externen Ansprechpartners bei Patente-Organisation
        ''' </summary>
        <DisplayName("AKTEEX01_APTEL")>
        Public Property AKTEEX01_APTEL As String
            Get
                ' Stored as String, so leading zeros and formatting characters are kept exactly as
                ' entered.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APTELColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_APTELColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bemerkungen
        ''' </summary>
        <DisplayName("AKTEEX01_BEM")>
        Public Property AKTEEX01_BEM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_BEMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_BEMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Ausführliche Beschreibung des Projekts / der Patente
        ''' </summary>
        <DisplayName("AKTEEX01_DESCRIPTION")>
        Public Property AKTEEX01_DESCRIPTION As String
            Get
                ' No length bound is applied here; long text goes straight to Set(Of String).
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_DESCRIPTIONColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_DESCRIPTIONColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Fachgebiet IPC-Klassifikationscode
        ''' </summary>
        <DisplayName("AKTEEX01_FACHG")>
        Public Property AKTEEX01_FACHG As String
            Get
                ' The classification code is handled as free text, with no pattern or lookup check
                ' in this accessor.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_FACHGColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_FACHGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' One of two Integer-typed AKTEEX01_ properties, together with AKTEEX01_WEIGHT below.
        ''' </summary>
        <DisplayName("AKTEEX01_FACTOR")>
        Public Property AKTEEX01_FACTOR As Integer
            Get
                ' A VB caller assigning Nothing to this property sends 0, because Integer cannot
                ' hold a null. What an empty cell returns is left to Get(Of Integer).
                Return Me.Get(Of Integer)(DirectCast(_container, P5AKTEView).AKTEEX01_FACTORColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(DirectCast(_container, P5AKTEView).AKTEEX01_FACTORColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String-typed, and the caption equals the property name.
        ''' </summary>
        <DisplayName("AKTEEX01_FEGRUBER")>
        Public Property AKTEEX01_FEGRUBER As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_FEGRUBERColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_FEGRUBERColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String-typed, and the caption equals the property name.
        ''' </summary>
        <DisplayName("AKTEEX01_INHRIGHTS")>
        Public Property AKTEEX01_INHRIGHTS As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_INHRIGHTSColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_INHRIGHTSColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Held as String rather than a number, so values keep their exact text form.
        ''' </summary>
        <DisplayName("AKTEEX01_INTNR")>
        Public Property AKTEEX01_INTNR As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_INTNRColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_INTNRColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Schutzrecht
        ''' </summary>
        <DisplayName("AKTEEX01_LIPRO")>
        Public Property AKTEEX01_LIPRO As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_LIPROColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_LIPROColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String-typed, and the caption equals the property name.
        ''' </summary>
        <DisplayName("AKTEEX01_LIZBEM")>
        Public Property AKTEEX01_LIZBEM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_LIZBEMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_LIZBEMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Verfahrenstechnik
        ''' </summary>
        <DisplayName("AKTEEX01_TECHNO")>
        Public Property AKTEEX01_TECHNO As String
            Get
                ' No validation happens here; the text goes to the column as given.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_TECHNOColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_TECHNOColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Here the caption differs from the property: AKTEEX01_VALUE is shown as AKTEEX01_DESC.
        ''' The keyed groups below use the same VALUE-to-_DESC pairing, so a search by caption and a
        ''' search by property name need different strings.
        ''' </summary>
        <DisplayName("AKTEEX01_DESC")>
        Public Property AKTEEX01_VALUE As Double
            Get
                ' This is the only Double in the file. Double holds binary floating-point values,
                ' so a decimal such as 0.1 is stored approximately, and equality tests on this
                ' value should allow for rounding.
                Return Me.Get(Of Double)(DirectCast(_container, P5AKTEView).AKTEEX01_VALUEColumn)
            End Get
            Set(value As Double)
                ' The Double goes through unchanged, so any rounding or scaling is up to the
                ' caller.
                Me.Set(Of Double)(DirectCast(_container, P5AKTEView).AKTEEX01_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String-typed, and the caption equals the property name.
        ''' </summary>
        <DisplayName("AKTEEX01_VTRGINF")>
        Public Property AKTEEX01_VTRGINF As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_VTRGINFColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).AKTEEX01_VTRGINFColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer-typed like AKTEEX01_FACTOR; the two properties are separate columns with no link
        ''' enforced here.
        ''' </summary>
        <DisplayName("AKTEEX01_WEIGHT")>
        Public Property AKTEEX01_WEIGHT As Integer
            Get
                ' Same Integer handling as AKTEEX01_FACTOR: Nothing from a VB caller becomes 0.
                Return Me.Get(Of Integer)(DirectCast(_container, P5AKTEView).AKTEEX01_WEIGHTColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(DirectCast(_container, P5AKTEView).AKTEEX01_WEIGHTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_ID")>
        Public Property FEGRUCAPTIONIDBER_ID As String
            Get
                ' The FEGRUCAPTIONIDBER group has ten members: five ID-based (ID, IDDB, IDFIC,
                ' IDINFOCONDPARAM, IDQMODE) and five VALUE-based with matching suffixes. Each
                ' member has its own column. All ten share one summary, so only the suffix tells
                ' them apart.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_IDDB")>
        Public Property FEGRUCAPTIONIDBER_IDDB As String
            Get
                ' IDDB keeps its property name as caption, unlike VALUEDB further down, which is
                ' captioned with the bare key.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_IDFIC")>
        Public Property FEGRUCAPTIONIDBER_IDFIC As String
            Get
                ' Same String pattern; this member reads only the IDFIC column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_IDINFOCONDPARAM")>
        Public Property FEGRUCAPTIONIDBER_IDINFOCONDPARAM As String
            Get
                ' Same String pattern; this member reads only the IDINFOCONDPARAM column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_IDQMODE")>
        Public Property FEGRUCAPTIONIDBER_IDQMODE As String
            Get
                ' Same String pattern; this member reads only the IDQMODE column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_IDQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_DESC")>
        Public Property FEGRUCAPTIONIDBER_VALUE As String
            Get
                ' The caption of this member is FEGRUCAPTIONIDBER_DESC, not its property name.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER")>
        Public Property FEGRUCAPTIONIDBER_VALUEDB As String
            Get
                ' FEGRUCAPTIONIDBER_VALUEDB is captioned with the bare key FEGRUCAPTIONIDBER, so a
                ' grid column labeled with the plain key shows this property.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                ' A write here changes only the VALUEDB column. No setter in this file keeps the
                ' ID and VALUE members of a group in step, so any needed consistency between them
                ' is up to the caller.
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_VALUEFIC")>
        Public Property FEGRUCAPTIONIDBER_VALUEFIC As String
            Get
                ' Caption equals the property name, as for the other FIC, INFOCONDPARAM and QMODE
                ' members.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM")>
        Public Property FEGRUCAPTIONIDBER_VALUEINFOCONDPARAM As String
            Get
                ' Same String pattern with its own column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Zuständiger (FeGruCaptionIDBer)
        ''' </summary>
        <DisplayName("FEGRUCAPTIONIDBER_VALUEQMODE")>
        Public Property FEGRUCAPTIONIDBER_VALUEQMODE As String
            Get
                ' Last member of the FEGRUCAPTIONIDBER group.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).FEGRUCAPTIONIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Verantwortlich (ErfVielZw1ID)
        ''' </summary>
        <DisplayName("ERFVIELZW1ID_DESC")>
        Public Property ERFVIELZW1ID_VALUE As String
            Get
                ' ERFVIELZW1ID, ERFVIELZW2ID and LANDSL each have five members: VALUE, VALUEDB,
                ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. They have no ID-suffixed set. Each
                ' repeats the caption pattern of _DESC for VALUE and the bare key for VALUEDB.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Verantwortlich (ErfVielZw1ID)
        ''' </summary>
        <DisplayName("ERFVIELZW1ID")>
        Public Property ERFVIELZW1ID_VALUEDB As String
            Get
                ' Captioned ERFVIELZW1ID, the bare key, following the VALUEDB rule.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Verantwortlich (ErfVielZw1ID)
        ''' </summary>
        <DisplayName("ERFVIELZW1ID_VALUEFIC")>
        Public Property ERFVIELZW1ID_VALUEFIC As String
            Get
                ' Same String pattern with its own column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Verantwortlich (ErfVielZw1ID)
        ''' </summary>
        <DisplayName("ERFVIELZW1ID_VALUEINFOCONDPARAM")>
        Public Property ERFVIELZW1ID_VALUEINFOCONDPARAM As String
            Get
                ' Same String pattern with its own column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Verantwortlich (ErfVielZw1ID)
        ''' </summary>
        <DisplayName("ERFVIELZW1ID_VALUEQMODE")>
        Public Property ERFVIELZW1ID_VALUEQMODE As String
            Get
                ' Last of the ERFVIELZW1ID members.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW1ID_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bearbeiter (ErfVielZw2ID)
        ''' </summary>
        <DisplayName("ERFVIELZW2ID_DESC")>
        Public Property ERFVIELZW2ID_VALUE As String
            Get
                ' The ERFVIELZW2ID members mirror the ERFVIELZW1ID ones but are backed by separate
                ' columns. Changing one group does not affect the other.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bearbeiter (ErfVielZw2ID)
        ''' </summary>
        <DisplayName("ERFVIELZW2ID")>
        Public Property ERFVIELZW2ID_VALUEDB As String
            Get
                ' Captioned with the bare key ERFVIELZW2ID.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bearbeiter (ErfVielZw2ID)
        ''' </summary>
        <DisplayName("ERFVIELZW2ID_VALUEFIC")>
        Public Property ERFVIELZW2ID_VALUEFIC As String
            Get
                ' Same String pattern with its own column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bearbeiter (ErfVielZw2ID)
        ''' </summary>
        <DisplayName("ERFVIELZW2ID_VALUEINFOCONDPARAM")>
        Public Property ERFVIELZW2ID_VALUEINFOCONDPARAM As String
            Get
                ' Same String pattern with its own column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bearbeiter (ErfVielZw2ID)
        ''' </summary>
        <DisplayName("ERFVIELZW2ID_VALUEQMODE")>
        Public Property ERFVIELZW2ID_VALUEQMODE As String
            Get
                ' Last of the ERFVIELZW2ID members.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).ERFVIELZW2ID_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: Bearbeitungsland
        ''' </summary>
        <DisplayName("LANDSL_DESC")>
        Public Property LANDSL_VALUE As String
            Get
                ' The LANDSL group follows the same five-member layout, and LANDSL_VALUE is
                ' captioned LANDSL_DESC.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: Bearbeitungsland
        ''' </summary>
        <DisplayName("LANDSL")>
        Public Property LANDSL_VALUEDB As String
            Get
                ' Captioned LANDSL, the bare key.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: Bearbeitungsland
        ''' </summary>
        <DisplayName("LANDSL_VALUEFIC")>
        Public Property LANDSL_VALUEFIC As String
            Get
                ' Same String pattern with its own column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: Bearbeitungsland
        ''' </summary>
        <DisplayName("LANDSL_VALUEINFOCONDPARAM")>
        Public Property LANDSL_VALUEINFOCONDPARAM As String
            Get
                ' Same String pattern with its own column.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Wert  für den Erlöszwecke ermittelt werden müßen: Bearbeitungsland
        ''' </summary>
        <DisplayName("LANDSL_VALUEQMODE")>
        Public Property LANDSL_VALUEQMODE As String
            Get
                ' Last LANDSL member.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).LANDSL_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Anmelder Schutzrecht (NameAganID)
        ''' </summary>
        <DisplayName("NAMEAGANID_DESC")>
        Public Property NAMEAGANID_VALUE As String
            Get
                ' NAMEAGANID is the smallest keyed group, with only VALUE and VALUEDB; it has no
                ' FIC, INFOCONDPARAM or QMODE members here. VALUE is captioned NAMEAGANID_DESC.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).NAMEAGANID_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).NAMEAGANID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Anmelder Schutzrecht (NameAganID)
        ''' </summary>
        <DisplayName("NAMEAGANID")>
        Public Property NAMEAGANID_VALUEDB As String
            Get
                ' Captioned with the bare key NAMEAGANID, matching the VALUEDB rule of the other
                ' groups.
                Return Me.Get(Of String)(DirectCast(_container, P5AKTEView).NAMEAGANID_VALUEDBColumn)
            End Get
            Set(value As String)
                ' Last property in the region. As with every setter here, the value reaches
                ' storage only through Set(Of T) on the column taken from the P5AKTEView
                ' container.
                Me.Set(Of String)(DirectCast(_container, P5AKTEView).NAMEAGANID_VALUEDBColumn, value)
            End Set
        End Property

#End Region

    End Class

End Class
End Namespace
