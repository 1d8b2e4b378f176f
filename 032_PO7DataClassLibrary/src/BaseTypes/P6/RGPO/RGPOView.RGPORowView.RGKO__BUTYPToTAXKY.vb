' Exposes columns of the RGPO view as typed properties on each row view, grouped by RGKO__ field
' prefix, with the groups in alphabetical order from BUTYP to TAXKY. Each getter casts the row's
' _container to RGPOView, takes the matching column object from it and passes that column to Get.
' Each setter passes the same column and the new value to Set. The row view keeps no copy of any
' value, so storage and any conversion or change handling are left to Get and Set. A row view must
' be attached to an RGPOView before any property here is read or written.
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports System.ComponentModel


Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGPORowView
        Inherits ModelRowView

#Region "RGPORowView properties"

        ''' <summary>
        ''' RG Prozesstyp sollmenge soll  This field is of type System.String. It maps to ColumnName(RGKO__BUTYP_VALUE4).
        ''' </summary>
        <DisplayName("RGKO__BUTYP_VALUE4")>
        Public Property RGKO__BUTYP_VALUE4 As String
            Get
                ' The column is looked up again on every call. DirectCast throws
                ' InvalidCastException if _container is some other type. A Nothing container
                ' passes the cast but then fails with NullReferenceException when the column
                ' property is read. These two failures apply to every getter and setter in this
                ' region.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE4Column)
            End Get
            Set(value As String)
                ' The value goes to Set exactly as given, with no check or trimming here. It is
                ' written against the same column object the getter reads, so a later read of
                ' RGKO__BUTYP_VALUE4 asks Get about that same column.
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUE4Column, value)
            End Set
        End Property

        ''' <summary>
        ''' RG Prozesstyp (Histoy mit Auswertung)
        ''' </summary>
        <DisplayName("RGKO__BUTYP")>
        Public Property RGKO__BUTYP_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEDBColumn)
            End Get
            Set(value As String)
                ' This setter writes only the VALUEDB column. The VALUE4, VALUEFIC,
                ' VALUEINFOCONDPARAM and VALUEQMODE columns of the same field are separate column
                ' objects that it does not touch, so a caller that needs them to agree must set
                ' each one.
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Apart from the _VALUEDB members and the _VALUE members labelled _DESC, each DisplayName
        ''' in this region equals its own property name. For VALUEFIC, a lookup by display name and
        ''' a lookup by property name therefore give the same text.
        ''' </summary>
        <DisplayName("RGKO__BUTYP_VALUEFIC")>
        Public Property RGKO__BUTYP_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEFICColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The string is held whole. This property does no parsing of the text, so any structure
        ''' inside it is read and written as one value through Get and Set.
        ''' </summary>
        <DisplayName("RGKO__BUTYP_VALUEINFOCONDPARAM")>
        Public Property RGKO__BUTYP_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This is the last member of the BUTYP group. Its setter, like the others, leaves the
        ''' other BUTYP columns unchanged.
        ''' </summary>
        <DisplayName("RGKO__BUTYP_VALUEQMODE")>
        Public Property RGKO__BUTYP_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__BUTYP_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Kontext  This field is of type System.String. It maps to ColumnName(RGKO__CONTEXT_VALUE).
        ''' </summary>
        <DisplayName("RGKO__CONTEXT_DESC")>
        Public Property RGKO__CONTEXT_VALUE As String
            Get
                ' Each group that has a _VALUE property labels it with a _DESC suffix instead. A
                ' grid header for this property therefore reads RGKO__CONTEXT_DESC, while binding
                ' by name still uses RGKO__CONTEXT_VALUE.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEColumn)
            End Get
            Set(value As String)
                ' This setter writes the CONTEXT_VALUE column only. It does not write
                ' RGKO__CONTEXT_VALUEDB or the numbered CONTEXT columns, even though they describe
                ' the same field.
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FIC field Kontext  This field is of type System.String. It maps to ColumnName(RGKO__CONTEXT_VALUE1).
        ''' </summary>
        <DisplayName("RGKO__CONTEXT_VALUE1")>
        Public Property RGKO__CONTEXT_VALUE1 As String
            Get
                ' CONTEXT and EMPFLANDSL are the groups that carry both VALUE1 and VALUE2. The
                ' numbered columns sit between _VALUE and VALUEDB, and each one resolves its own
                ' column member on RGPOView.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' FIC field Kontext  This field is of type System.String. It maps to ColumnName(RGKO__CONTEXT_VALUE2).
        ''' </summary>
        <DisplayName("RGKO__CONTEXT_VALUE2")>
        Public Property RGKO__CONTEXT_VALUE2 As String
            Get
                ' The DirectCast binds this reference early to RGPOView. Renaming or removing
                ' RGKO__CONTEXT_VALUE2Column on the view would therefore stop this file from
                ' compiling, rather than failing at run time.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUE2Column)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUE2Column, value)
            End Set
        End Property
        ''' <summary>
        ''' The label drops the _VALUEDB suffix, so a grid shows RGKO__CONTEXT here. That is
        ''' distinct from the RGKO__CONTEXT_DESC label of RGKO__CONTEXT_VALUE, so the two do not
        ''' collide in generated headers.
        ''' </summary>
        <DisplayName("RGKO__CONTEXT")>
        Public Property RGKO__CONTEXT_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' In every group that has them, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE follow VALUEDB
        ''' in this order. Keeping that order makes a gap easy to spot when a group is extended.
        ''' </summary>
        <DisplayName("RGKO__CONTEXT_VALUEFIC")>
        Public Property RGKO__CONTEXT_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEFICColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Nothing and an empty string are both forwarded to Set unchanged. This property applies
        ''' no default, so how each is stored is decided by Set.
        ''' </summary>
        <DisplayName("RGKO__CONTEXT_VALUEINFOCONDPARAM")>
        Public Property RGKO__CONTEXT_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This closes the CONTEXT group. The next group, EMPFLANDSL, keeps the alphabetical order
        ''' of field prefixes used across the region.
        ''' </summary>
        <DisplayName("RGKO__CONTEXT_VALUEQMODE")>
        Public Property RGKO__CONTEXT_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__CONTEXT_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Empfangsland  This field is of type System.String. It maps to ColumnName(RGKO__EMPFLANDSL_VALUE).
        ''' </summary>
        <DisplayName("RGKO__EMPFLANDSL_DESC")>
        Public Property RGKO__EMPFLANDSL_VALUE As String
            Get
                ' EMPFLANDSL has the same seven-member layout as CONTEXT: _VALUE, VALUE1, VALUE2,
                ' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. This first member appears
                ' as RGKO__EMPFLANDSL_DESC wherever DisplayName is read.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FIC field Empfangsland  This field is of type System.String. It maps to ColumnName(RGKO__EMPFLANDSL_VALUE1).
        ''' </summary>
        <DisplayName("RGKO__EMPFLANDSL_VALUE1")>
        Public Property RGKO__EMPFLANDSL_VALUE1 As String
            Get
                ' This VALUE1 is typed String. RGKO__MWSTSL_VALUE1 further down is the only
                ' property in the region typed Double.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUE1Column)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' FIC field Empfangsland  This field is of type System.String. It maps to ColumnName(RGKO__EMPFLANDSL_VALUE2).
        ''' </summary>
        <DisplayName("RGKO__EMPFLANDSL_VALUE2")>
        Public Property RGKO__EMPFLANDSL_VALUE2 As String
            Get
                ' This getter reads VALUE2 through its own column only. Nothing here derives it
                ' from VALUE1 or from _VALUE.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUE2Column)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUE2Column, value)
            End Set
        End Property
        ''' <summary>
        ''' The DisplayName is RGKO__EMPFLANDSL, while reflection reports RGKO__EMPFLANDSL_VALUEDB.
        ''' The attribute argument is a separate string literal, so renaming the property leaves the
        ''' label as it was.
        ''' </summary>
        <DisplayName("RGKO__EMPFLANDSL")>
        Public Property RGKO__EMPFLANDSL_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Like every getter here, this one reads through Get with a column looked up at call time.
        ''' A row view reflects whatever its current container's column yields.
        ''' </summary>
        <DisplayName("RGKO__EMPFLANDSL_VALUEFIC")>
        Public Property RGKO__EMPFLANDSL_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEFICColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' DisplayName takes a plain string literal, so a typo in it still compiles. It shows up
        ''' only as a wrong label wherever the attribute is read.
        ''' </summary>
        <DisplayName("RGKO__EMPFLANDSL_VALUEINFOCONDPARAM")>
        Public Property RGKO__EMPFLANDSL_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This closes the EMPFLANDSL group. The setter forwards to the QMODE column alone.
        ''' </summary>
        <DisplayName("RGKO__EMPFLANDSL_VALUEQMODE")>
        Public Property RGKO__EMPFLANDSL_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__EMPFLANDSL_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' MWST Schlüssel  This field is of type System.String. It maps to ColumnName(RGKO__MWSTSL_VALUE).
        ''' </summary>
        <DisplayName("RGKO__MWSTSL_DESC")>
        Public Property RGKO__MWSTSL_VALUE As String
            Get
                ' MWSTSL opens with a String _VALUE labelled RGKO__MWSTSL_DESC. Its single
                ' numbered column, just below, is numeric.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' FIC field MWST Schlüssel  This field is of type System.Double. It maps to ColumnName(RGKO__MWSTSL_VALUE1).
        ''' </summary>
        <DisplayName("RGKO__MWSTSL_VALUE1")>
        Public Property RGKO__MWSTSL_VALUE1 As Double
            Get
                ' This is the only property in the region typed Double. Whatever Get returns is
                ' converted to Double on return, so this property can never yield Nothing and
                ' always hands back a number or raises a conversion error.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUE1Column)
            End Get
            Set(value As Double)
                ' The setter parameter is a Double, so text must be converted first. That
                ' conversion happens either explicitly or through VB's implicit conversion when
                ' Option Strict is Off, and it follows the current culture's decimal separator.
                ' For example, "7,5" parses as 7.5 only under a comma-decimal culture.
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUE1Column, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUEDB stays a String even though VALUE1 in the same group is a Double. Nothing here
        ''' compares the two or keeps them in step.
        ''' </summary>
        <DisplayName("RGKO__MWSTSL")>
        Public Property RGKO__MWSTSL_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__MWSTSL_VALUEFIC")>
        Public Property RGKO__MWSTSL_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEFICColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The MWSTSL group keeps the usual tail of VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE,
        ''' all strings.
        ''' </summary>
        <DisplayName("RGKO__MWSTSL_VALUEINFOCONDPARAM")>
        Public Property RGKO__MWSTSL_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__MWSTSL_VALUEQMODE")>
        Public Property RGKO__MWSTSL_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__MWSTSL_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' RG Typ  This field is of type System.String. It maps to ColumnName(RGKO__RGTYP_VALUE).
        ''' </summary>
        <DisplayName("RGKO__RGTYP_DESC")>
        Public Property RGKO__RGTYP_VALUE As String
            Get
                ' RGTYP and every group after it up to STATUS have five members: _VALUE, VALUEDB,
                ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, with no numbered columns.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is labelled RGKO__RGTYP. Column lists built from DisplayName place it
        ''' under the bare field name, and the _DESC label goes to RGKO__RGTYP_VALUE.
        ''' </summary>
        <DisplayName("RGKO__RGTYP")>
        Public Property RGKO__RGTYP_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__RGTYP_VALUEFIC")>
        Public Property RGKO__RGTYP_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__RGTYP_VALUEINFOCONDPARAM")>
        Public Property RGKO__RGTYP_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This closes the RGTYP group and writes only the RGTYP QMODE column.
        ''' </summary>
        <DisplayName("RGKO__RGTYP_VALUEQMODE")>
        Public Property RGKO__RGTYP_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__RGTYP_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Sektion Berichtsnummer für Module VE und FI  This field is of type System.String. It maps to ColumnName(RGKO__SEKTIONBER_VALUE).
        ''' </summary>
        <DisplayName("RGKO__SEKTIONBER_DESC")>
        Public Property RGKO__SEKTIONBER_VALUE As String
            Get
                ' The label RGKO__SEKTIONBER_DESC and the property name differ only in their last
                ' segment. Search for both spellings when changing this field.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The getter and setter of one property must name the same column member, here
        ''' RGKO__SEKTIONBER_VALUEDBColumn. When a block is copied to add a field, both must change,
        ''' or reads and writes would go to different columns.
        ''' </summary>
        <DisplayName("RGKO__SEKTIONBER")>
        Public Property RGKO__SEKTIONBER_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SEKTIONBER_VALUEFIC")>
        Public Property RGKO__SEKTIONBER_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SEKTIONBER_VALUEINFOCONDPARAM")>
        Public Property RGKO__SEKTIONBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SEKTIONBER_VALUEQMODE")>
        Public Property RGKO__SEKTIONBER_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SEKTIONBER_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Sprache  This field is of type System.String. It maps to ColumnName(RGKO__SPRSL_VALUE).
        ''' </summary>
        <DisplayName("RGKO__SPRSL_DESC")>
        Public Property RGKO__SPRSL_VALUE As String
            Get
                ' The SPRSL group follows the five-member layout. This _VALUE member is labelled
                ' RGKO__SPRSL_DESC.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is labelled RGKO__SPRSL. Binding by property name must use
        ''' RGKO__SPRSL_VALUEDB.
        ''' </summary>
        <DisplayName("RGKO__SPRSL")>
        Public Property RGKO__SPRSL_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SPRSL_VALUEFIC")>
        Public Property RGKO__SPRSL_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SPRSL_VALUEINFOCONDPARAM")>
        Public Property RGKO__SPRSL_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SPRSL_VALUEQMODE")>
        Public Property RGKO__SPRSL_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SPRSL_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Sortierrechnung  This field is of type System.String. It maps to ColumnName(RGKO__SRECNR_VALUE).
        ''' </summary>
        <DisplayName("RGKO__SRECNR_DESC")>
        Public Property RGKO__SRECNR_VALUE As String
            Get
                ' Each access repeats the DirectCast. A row view whose container is not an
                ' RGPOView therefore fails at the first property touched, not when the container
                ' is assigned.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The SRECNR database-style column is held as a String. No numeric conversion or ordering
        ''' happens in this property.
        ''' </summary>
        <DisplayName("RGKO__SRECNR")>
        Public Property RGKO__SRECNR_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SRECNR_VALUEFIC")>
        Public Property RGKO__SRECNR_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SRECNR_VALUEINFOCONDPARAM")>
        Public Property RGKO__SRECNR_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__SRECNR_VALUEQMODE")>
        Public Property RGKO__SRECNR_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__SRECNR_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Standort  This field is of type System.String. It maps to ColumnName(RGKO__STANDORT_VALUE).
        ''' </summary>
        <DisplayName("RGKO__STANDORT_DESC")>
        Public Property RGKO__STANDORT_VALUE As String
            Get
                ' The STANDORT group follows the same five-member layout. This first member is
                ' labelled RGKO__STANDORT_DESC.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is labelled RGKO__STANDORT, and its setter writes only the STANDORT
        ''' VALUEDB column.
        ''' </summary>
        <DisplayName("RGKO__STANDORT")>
        Public Property RGKO__STANDORT_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__STANDORT_VALUEFIC")>
        Public Property RGKO__STANDORT_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__STANDORT_VALUEINFOCONDPARAM")>
        Public Property RGKO__STANDORT_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__STANDORT_VALUEQMODE")>
        Public Property RGKO__STANDORT_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STANDORT_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Status  This field is of type System.String. It maps to ColumnName(RGKO__STATUS_VALUE).
        ''' </summary>
        <DisplayName("RGKO__STATUS_DESC")>
        Public Property RGKO__STATUS_VALUE As String
            Get
                ' STATUS is the last five-member group. Its _VALUE member is labelled
                ' RGKO__STATUS_DESC.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is labelled RGKO__STATUS. It is a separate column from RGKO__STATUS_VALUE,
        ''' and this setter does not write that column.
        ''' </summary>
        <DisplayName("RGKO__STATUS")>
        Public Property RGKO__STATUS_VALUEDB As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__STATUS_VALUEFIC")>
        Public Property RGKO__STATUS_VALUEFIC As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("RGKO__STATUS_VALUEINFOCONDPARAM")>
        Public Property RGKO__STATUS_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This closes the STATUS group. The setter forwards to the STATUS QMODE column only.
        ''' </summary>
        <DisplayName("RGKO__STATUS_VALUEQMODE")>
        Public Property RGKO__STATUS_VALUEQMODE As String
            Get
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__STATUS_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Steuerschlüssel  This field is of type System.String. It maps to ColumnName(RGKO__TAXKY_VALUE).
        ''' </summary>
        <DisplayName("RGKO__TAXKY_DESC")>
        Public Property RGKO__TAXKY_VALUE As String
            Get
                ' TAXKY is the last group in the region. Here it consists of this single property,
                ' labelled RGKO__TAXKY_DESC, which reads through RGKO__TAXKY_VALUEColumn.
                Return Me.Get(DirectCast(Me._container, RGPOView).RGKO__TAXKY_VALUEColumn)
            End Get
            Set(value As String)
                ' Assigning Nothing forwards Nothing to Set. As with every setter here, the column
                ' comes from the container at call time and is not stored in the row view.
                Me.Set(DirectCast(Me._container, RGPOView).RGKO__TAXKY_VALUEColumn, value)
            End Set
        End Property
#End Region


    End Class

End Class
End Namespace
