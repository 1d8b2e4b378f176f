' Gives typed, named access to the fields of one row in an ADRSView, so that callers and
' data-binding controls can read and write cells through ordinary properties. No property stores
' anything itself. Each accessor casts the row's _container to ADRSView, takes the matching column
' member from it, and passes that column to the Get(Of T) or Set(Of T) inherited from
' ModelRowView. The row therefore only works while it belongs to an ADRSView that exposes every
' referenced column. The DisplayName attributes supply the labels that ComponentModel-based
' binding shows in place of the property names.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.ModelRestrictions
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS
Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ADRSRowView
        Inherits ModelRowView


        ''' <summary>
        ''' Every property below follows the same pattern. CType reads _container again on each
        ''' access, so a row whose container is some other type fails with InvalidCastException. If
        ''' the container is Nothing, the cast gives Nothing and the column lookup then throws
        ''' NullReferenceException. The label drops the ADRS_ prefix, so bound grids show "USERÄN2"
        ''' while code uses ADRS_USERÄN2. Renaming one does not change the other.
        ''' </summary>
        <DisplayName("USERÄN2")>
        Public Property ADRS_USERÄN2 As String
            Get
                ' Nothing is cached in the row. Each read goes back through the base Get with this
                ' column, so a value written through Set or another path is seen on the next read.
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_USERÄN2Column)
            End Get
            Set(value As String)
                ' The value is handed to Set exactly as given, with no trimming, length check or
                ' Nothing check here. Any limits on this field are left to Set and the column.
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_USERÄN2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The getter and setter must name the same column and the same type argument. When adding
        ''' a field, copy a whole property block and change all three names together. A mixed-up
        ''' column would make reads and writes land on different cells.
        ''' </summary>
        <DisplayName("USERÄN3")>
        Public Property ADRS_USERÄN3 As String
            Get
                ' The column comes from the container view, not from the row. Every row in the
                ' same view therefore reads through the same column member.
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_USERÄN3Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_USERÄN3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' String field, handled like the others. Its label is the property name without the ADRS_
        ''' prefix.
        ''' </summary>
        <DisplayName("USERZU")>
        Public Property ADRS_USERZU As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_USERZUColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_USERZUColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VB identifiers may contain letters such as Ä. The property, its column member and the
        ''' DisplayName all use the same spelling, and a search for an ASCII-only spelling will not
        ''' find them.
        ''' </summary>
        <DisplayName("UZPRÄFIX")>
        Public Property ADRS_UZPRÄFIX As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_UZPRÄFIXColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_UZPRÄFIXColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The first non-String field. Get(Of Integer) and Set(Of Integer) tie the column to
        ''' Integer, so changing the field's type means changing the property type and both type
        ''' arguments together.
        ''' </summary>
        <DisplayName("VST")>
        Public Property ADRS_VST As Integer
            Get
                ' The result is whatever the base Get(Of Integer) returns for this column. How it
                ' treats an empty cell is decided there, not in this getter.
                Return Me.Get(Of Integer)(CType(_container, ADRSView).ADRS_VSTColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(CType(_container, ADRSView).ADRS_VSTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This field uses Double throughout, so the value passes to Set as a Double without any
        ''' rounding here.
        ''' </summary>
        <DisplayName("WARNSTGR")>
        Public Property ADRS_WARNSTGR As Double
            Get
                Return Me.Get(Of Double)(CType(_container, ADRSView).ADRS_WARNSTGRColumn)
            End Get
            Set(value As Double)
                Me.Set(Of Double)(CType(_container, ADRSView).ADRS_WARNSTGRColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer field. Its label again equals the property name minus ADRS_.
        ''' </summary>
        <DisplayName("WBERAUFSCHLNURAUSL")>
        Public Property ADRS_WBERAUFSCHLNURAUSL As Integer
            Get
                Return Me.Get(Of Integer)(CType(_container, ADRSView).ADRS_WBERAUFSCHLNURAUSLColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(CType(_container, ADRSView).ADRS_WBERAUFSCHLNURAUSLColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Same Integer pattern as the previous property, bound to its own column. The two differ
        ''' only in the column they pass.
        ''' </summary>
        <DisplayName("WBERAUFSCHLNURFW")>
        Public Property ADRS_WBERAUFSCHLNURFW As Integer
            Get
                Return Me.Get(Of Integer)(CType(_container, ADRSView).ADRS_WBERAUFSCHLNURFWColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(CType(_container, ADRSView).ADRS_WBERAUFSCHLNURFWColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String field, with the same pass-through getter and setter.
        ''' </summary>
        <DisplayName("ZUSERINNBEZ")>
        Public Property ADRS_ZUSERINNBEZ As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_ZUSERINNBEZColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_ZUSERINNBEZColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Integer field among String neighbours. Code that assigns it must supply an Integer, or a
        ''' value VB can convert implicitly.
        ''' </summary>
        <DisplayName("ZUSERINNZEIT")>
        Public Property ADRS_ZUSERINNZEIT As Integer
            Get
                Return Me.Get(Of Integer)(CType(_container, ADRSView).ADRS_ZUSERINNZEITColumn)
            End Get
            Set(value As Integer)
                Me.Set(Of Integer)(CType(_container, ADRSView).ADRS_ZUSERINNZEITColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String field, forwarded to the column unchanged in both directions.
        ''' </summary>
        <DisplayName("ZUWBLAND")>
        Public Property ADRS_ZUWBLAND As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_ZUWBLANDColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_ZUWBLANDColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String field. The setter leaves Nothing and empty values as they are and does not
        ''' normalise them.
        ''' </summary>
        <DisplayName("ZUWNAME")>
        Public Property ADRS_ZUWNAME As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_ZUWNAMEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_ZUWNAMEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' String field using the same cast-and-forward pattern.
        ''' </summary>
        <DisplayName("ZUWTITEL")>
        Public Property ADRS_ZUWTITEL As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_ZUWTITELColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_ZUWTITELColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the ADRS_-prefixed fields. The properties after it have no ADRS_ prefix and come
        ''' in families that share a key.
        ''' </summary>
        <DisplayName("ZUWVORNAME")>
        Public Property ADRS_ZUWVORNAME As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ADRS_ZUWVORNAMEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ADRS_ZUWVORNAMEColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' Families start here. For each key, the property ending in _VALUE carries the label
        ''' key_DESC, while the property ending in _VALUEDB carries the bare key as its label. A
        ''' bound column titled "ANSVOR" therefore edits ANSVOR_VALUEDB, not ANSVOR_VALUE.
        ''' </summary>
        <DisplayName("ANSVOR_DESC")>
        Public Property ANSVOR_VALUE As String ' ANSVOR_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ANSVOR_VALUEColumn)
            End Get
            Set(value As String)
                ' Writing this property changes only ANSVOR_VALUEColumn. The other members of the
                ' ANSVOR family are separate columns and are not updated with it.
                Me.Set(Of String)(CType(_container, ADRSView).ANSVOR_VALUEColumn, value)
            End Set
        End Property


        ''' <summary>
        ''' The property name and its label differ here. Code uses ANSVOR_VALUEDB, while the UI
        ''' shows "ANSVOR", so a lookup of a bound column by label must match the label, not the
        ''' property name.
        ''' </summary>
        <DisplayName("ANSVOR")>
        Public Property ANSVOR_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ANSVOR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ANSVOR_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here on within the family, the label is identical to the property name.
        ''' </summary>
        <DisplayName("ANSVOR_VALUEFIC")>
        Public Property ANSVOR_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ANSVOR_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ANSVOR_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Another String member of the ANSVOR family, forwarded unchanged to its own column.
        ''' </summary>
        <DisplayName("ANSVOR_VALUEINFOCONDPARAM")>
        Public Property ANSVOR_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ANSVOR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ANSVOR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the ANSVOR family. The other families below repeat these five members in the same
        ''' order.
        ''' </summary>
        <DisplayName("ANSVOR_VALUEQMODE")>
        Public Property ANSVOR_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).ANSVOR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).ANSVOR_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' BABREDE family, with the same shape as ANSVOR. Here too the _VALUE property is labeled
        ''' BABREDE_DESC, and the following _VALUEDB property is labeled "BABREDE".
        ''' </summary>
        <DisplayName("BABREDE_DESC")>
        Public Property BABREDE_VALUE As String ' BABREDE_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BABREDE_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BABREDE_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the member shown under the bare key "BABREDE".
        ''' </summary>
        <DisplayName("BABREDE")>
        Public Property BABREDE_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BABREDE_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BABREDE_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("BABREDE_VALUEFIC")>
        Public Property BABREDE_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BABREDE_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BABREDE_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' These members are plain String columns. Nothing in this row keeps them consistent with
        ''' BABREDE_VALUEDB, so any such link must be kept by the code that sets them.
        ''' </summary>
        <DisplayName("BABREDE_VALUEINFOCONDPARAM")>
        Public Property BABREDE_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BABREDE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BABREDE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("BABREDE_VALUEQMODE")>
        Public Property BABREDE_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BABREDE_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BABREDE_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' BANREDE family, with the same five members and label scheme as ANSVOR.
        ''' </summary>
        <DisplayName("BANREDE_DESC")>
        Public Property BANREDE_VALUE As String ' BANREDE_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BANREDE_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BANREDE_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Bound to the label "BANREDE", in line with the _VALUEDB rule of the other families.
        ''' </summary>
        <DisplayName("BANREDE")>
        Public Property BANREDE_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BANREDE_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BANREDE_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("BANREDE_VALUEFIC")>
        Public Property BANREDE_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BANREDE_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BANREDE_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("BANREDE_VALUEINFOCONDPARAM")>
        Public Property BANREDE_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BANREDE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BANREDE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last BANREDE member. Adding a sixth member to a family means adding both a property here
        ''' and a column member on ADRSView.
        ''' </summary>
        <DisplayName("BANREDE_VALUEQMODE")>
        Public Property BANREDE_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BANREDE_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BANREDE_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' BULA family, again labeled BULA_DESC for _VALUE and "BULA" for _VALUEDB.
        ''' </summary>
        <DisplayName("BULA_DESC")>
        Public Property BULA_VALUE As String ' BULA_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BULA_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BULA_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The _VALUEDB member whose label is the bare key "BULA".
        ''' </summary>
        <DisplayName("BULA")>
        Public Property BULA_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BULA_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BULA_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("BULA_VALUEFIC")>
        Public Property BULA_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BULA_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BULA_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("BULA_VALUEINFOCONDPARAM")>
        Public Property BULA_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BULA_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BULA_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Closes the BULA family with the same String pass-through as the others.
        ''' </summary>
        <DisplayName("BULA_VALUEQMODE")>
        Public Property BULA_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).BULA_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).BULA_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DEBITORGR family, with the same layout. Its _VALUE member shows as "DEBITORGR_DESC".
        ''' </summary>
        <DisplayName("DEBITORGR_DESC")>
        Public Property DEBITORGR_VALUE As String ' DEBITORGR_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "DEBITORGR" in bound views.
        ''' </summary>
        <DisplayName("DEBITORGR")>
        Public Property DEBITORGR_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("DEBITORGR_VALUEFIC")>
        Public Property DEBITORGR_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("DEBITORGR_VALUEINFOCONDPARAM")>
        Public Property DEBITORGR_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Ends the DEBITORGR family.
        ''' </summary>
        <DisplayName("DEBITORGR_VALUEQMODE")>
        Public Property DEBITORGR_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).DEBITORGR_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The GESCHLECHT family is larger. Besides the usual five members, it has numbered members
        ''' VALUE1 to VALUE5, declared between _VALUE and _VALUEDB.
        ''' </summary>
        <DisplayName("GESCHLECHT_DESC")>
        Public Property GESCHLECHT_VALUE As String ' GESCHLECHT_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Numbered members are labeled with their own names, so each appears under its property
        ''' name in bound views.
        ''' </summary>
        <DisplayName("GESCHLECHT_VALUE1")>
        Public Property GESCHLECHT_VALUE1 As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE1Column, value)
            End Set
        End Property

        <DisplayName("GESCHLECHT_VALUE2")>
        Public Property GESCHLECHT_VALUE2 As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE2Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE2Column, value)
            End Set
        End Property

        <DisplayName("GESCHLECHT_VALUE3")>
        Public Property GESCHLECHT_VALUE3 As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE3Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE3Column, value)
            End Set
        End Property

        ''' <summary>
        ''' This is the only non-String member in any family. It uses Double in the property and in
        ''' both type arguments, so code treating family members uniformly as strings must handle
        ''' this one separately.
        ''' </summary>
        <DisplayName("GESCHLECHT_VALUE4")>
        Public Property GESCHLECHT_VALUE4 As Double
            Get
                ' Returns the column's value as a Double via Get(Of Double). Callers formatting it
                ' as text must convert it themselves.
                Return Me.Get(Of Double)(CType(_container, ADRSView).GESCHLECHT_VALUE4Column)
            End Get
            Set(value As Double)
                Me.Set(Of Double)(CType(_container, ADRSView).GESCHLECHT_VALUE4Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Back to String for the fifth numbered member.
        ''' </summary>
        <DisplayName("GESCHLECHT_VALUE5")>
        Public Property GESCHLECHT_VALUE5 As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE5Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUE5Column, value)
            End Set
        End Property

        ''' <summary>
        ''' As in the other families, this member carries the bare label "GESCHLECHT".
        ''' </summary>
        <DisplayName("GESCHLECHT")>
        Public Property GESCHLECHT_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("GESCHLECHT_VALUEFIC")>
        Public Property GESCHLECHT_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("GESCHLECHT_VALUEINFOCONDPARAM")>
        Public Property GESCHLECHT_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Ends the GESCHLECHT family.
        ''' </summary>
        <DisplayName("GESCHLECHT_VALUEQMODE")>
        Public Property GESCHLECHT_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).GESCHLECHT_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' KREWBERGRUNDNB family, with the standard five members. The _VALUE member is labeled
        ''' KREWBERGRUNDNB_DESC.
        ''' </summary>
        <DisplayName("KREWBERGRUNDNB_DESC")>
        Public Property KREWBERGRUNDNB_VALUE As String ' KREWBERGRUNDNB_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Shown as "KREWBERGRUNDNB".
        ''' </summary>
        <DisplayName("KREWBERGRUNDNB")>
        Public Property KREWBERGRUNDNB_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("KREWBERGRUNDNB_VALUEFIC")>
        Public Property KREWBERGRUNDNB_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("KREWBERGRUNDNB_VALUEINFOCONDPARAM")>
        Public Property KREWBERGRUNDNB_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Ends the KREWBERGRUNDNB family.
        ''' </summary>
        <DisplayName("KREWBERGRUNDNB_VALUEQMODE")>
        Public Property KREWBERGRUNDNB_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).KREWBERGRUNDNB_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' LANDSL family, which adds two numbered String members, VALUE1 and VALUE2, after _VALUE.
        ''' </summary>
        <DisplayName("LANDSL_DESC")>
        Public Property LANDSL_VALUE As String ' LANDSL_Desc
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).LANDSL_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).LANDSL_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("LANDSL_VALUE1")>
        Public Property LANDSL_VALUE1 As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).LANDSL_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).LANDSL_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Second numbered LANDSL member, a String labeled with its own name.
        ''' </summary>
        <DisplayName("LANDSL_VALUE2")>
        Public Property LANDSL_VALUE2 As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).LANDSL_VALUE2Column)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).LANDSL_VALUE2Column, value)
            End Set
        End Property

        ''' <summary>
        ''' The member labeled "LANDSL", following the _VALUEDB convention.
        ''' </summary>
        <DisplayName("LANDSL")>
        Public Property LANDSL_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).LANDSL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).LANDSL_VALUEDBColumn, value)
            End Set
        End Property

        <DisplayName("LANDSL_VALUEFIC")>
        Public Property LANDSL_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).LANDSL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).LANDSL_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("LANDSL_VALUEINFOCONDPARAM")>
        Public Property LANDSL_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).LANDSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).LANDSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last property of the row view. Like every other accessor, it depends on _container being
        ''' an ADRSView that exposes LANDSL_VALUEQMODEColumn.
        ''' </summary>
        <DisplayName("LANDSL_VALUEQMODE")>
        Public Property LANDSL_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(_container, ADRSView).LANDSL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(_container, ADRSView).LANDSL_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class
End Class
End Namespace
