' Gives each DOVERowView a set of read-write String properties whose values are kept in columns
' belonging to the enclosing DOVEView, not in fields of the row. Every getter and setter casts the
' inherited _container to DOVEView and reads the matching ...Column member from it on each access.
' It then hands that column to the inherited generic [Get] or [Set], so all storage, conversion
' and change handling happens in those two members. The properties come in groups that share a
' prefix, with the suffixes _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM, _VALUEQMODE and, in
' four groups, _VALUE1. A row can only use any of them once its _container refers to a DOVEView or
' a type derived from it.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.DataTypes
Imports PO7DataClassLibrary.BaseTypes

Namespace BaseTypes.P6.DOVE
    Partial Public Class DOVEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "  -=< Partial Row >="

        Partial Public Class DOVERowView
            Inherits ModelRowView

#Region "[ extended properties - do not change ]"

#Region "  [ MAPOWNER_VALUEQMODE ]"
            ''' <summary>
            ''' MAPOWNER_VALUEQMODE is the only MAPOWNER_ property in this part; the MAPOWNEROE_
            ''' properties below form a separate group with their own columns. Its DisplayName
            ''' equals the property name, so anything that describes this type through
            ''' System.ComponentModel shows the same text the code uses. A bound grid header is one
            ''' such consumer.
            ''' </summary>
            <DisplayName("MAPOWNER_VALUEQMODE")>
            Public Property MAPOWNER_VALUEQMODE As String
                Get
                    ' The column is fetched fresh on every read and nothing is cached in the row.
                    ' CType converts _container to DOVEView, so a container of any other type
                    ' raises InvalidCastException. A container of Nothing casts to Nothing, and
                    ' reading MAPOWNER_VALUEQMODEColumn from it then raises
                    ' NullReferenceException. The type argument String fixes the result type; any
                    ' conversion from the stored value is done inside [Get].
                    Return [Get](Of String)(CType(_container, DOVEView).MAPOWNER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' The incoming value reaches [Set] unchanged, including Nothing and empty
                    ' strings. This setter does no trimming, length check or validation, so
                    ' whatever rules apply to the column are not applied here.
                    [Set](CType(_container, DOVEView).MAPOWNER_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPOWNEROE_DESC ]"
            ''' <summary>
            ''' The DisplayName here is not the property name. Every _VALUE property in this part is
            ''' labelled with its prefix plus _DESC, so MAPOWNEROE_VALUE appears to ComponentModel
            ''' consumers as "MAPOWNEROE_DESC". Code that finds a property by its display text must
            ''' use the _DESC label. Renaming the property leaves that label unchanged.
            ''' </summary>
            <DisplayName("MAPOWNEROE_DESC")>
            Public Property MAPOWNEROE_VALUE As String
                Get
                    ' The property is tied to its column by the DOVEView member name
                    ' MAPOWNEROE_VALUEColumn, which follows the property name and not the
                    ' DisplayName. If that member is renamed or removed, this getter no longer
                    ' compiles.
                    Return [Get](Of String)(CType(_container, DOVEView).MAPOWNEROE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing this property changes only MAPOWNEROE_VALUEColumn. Nothing here
                    ' copies the value into MAPOWNEROE_VALUEDB or any other column of the group,
                    ' so each of them has to be set separately.
                    [Set](CType(_container, DOVEView).MAPOWNEROE_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPOWNEROE ]"
            ''' <summary>
            ''' Every _VALUEDB property in this part is labelled with its bare prefix.
            ''' MAPOWNEROE_VALUEDB therefore shows as "MAPOWNEROE", while MAPOWNEROE_VALUE shows as
            ''' "MAPOWNEROE_DESC". A lookup by the text "MAPOWNEROE" finds this property, not the
            ''' one above.
            ''' </summary>
            <DisplayName("MAPOWNEROE")>
            Public Property MAPOWNEROE_VALUEDB As String
                Get
                    ' This reads MAPOWNEROE_VALUEDBColumn, which is a distinct column from
                    ' MAPOWNEROE_VALUEColumn even though both properties sit in the same group.
                    Return [Get](Of String)(CType(_container, DOVEView).MAPOWNEROE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPOWNEROE_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPOWNEROE_VALUEFIC ]"
            ''' <summary>
            ''' The _VALUEFIC properties keep their own names as DisplayName. So do
            ''' _VALUEINFOCONDPARAM, _VALUEQMODE and _VALUE1; only the _VALUE and _VALUEDB
            ''' properties are relabelled.
            ''' </summary>
            <DisplayName("MAPOWNEROE_VALUEFIC")>
            Public Property MAPOWNEROE_VALUEFIC As String
                Get
                    ' As in every getter here, the cast to DOVEView runs before the column is
                    ' read. Any DOVEView subclass passes the cast and supplies
                    ' MAPOWNEROE_VALUEFICColumn through inheritance.
                    Return [Get](Of String)(CType(_container, DOVEView).MAPOWNEROE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPOWNEROE_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPOWNEROE_VALUEINFOCONDPARAM ]"
            ''' <summary>
            ''' MAPOWNEROE_VALUEINFOCONDPARAM is also a plain String, with no parsing in this part.
            ''' Any structure inside the string is opaque to this code, and [Set] receives it as
            ''' given.
            ''' </summary>
            <DisplayName("MAPOWNEROE_VALUEINFOCONDPARAM")>
            Public Property MAPOWNEROE_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPOWNEROE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPOWNEROE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPOWNEROE_VALUEQMODE ]"
            ''' <summary>
            ''' MAPOWNEROE_VALUEQMODE uses its own column, MAPOWNEROE_VALUEQMODEColumn, which is
            ''' separate from MAPOWNER_VALUEQMODEColumn above. Setting one of the two leaves the
            ''' other unchanged.
            ''' </summary>
            <DisplayName("MAPOWNEROE_VALUEQMODE")>
            Public Property MAPOWNEROE_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPOWNEROE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPOWNEROE_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSEND_DESC ]"
            ''' <summary>
            ''' The MAPSEND group starts here and has six members: _VALUE, _VALUE1, _VALUEDB,
            ''' _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE. The _VALUE property is again
            ''' labelled with _DESC ("MAPSEND_DESC").
            ''' </summary>
            <DisplayName("MAPSEND_DESC")>
            Public Property MAPSEND_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSEND_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSEND_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSEND_VALUE1 ]"
            ''' <summary>
            ''' Only four groups have a _VALUE1 property: MAPSEND, MAPSTAP, MAPVORB and MAPZRK. None
            ''' of the OE groups has one, and neither do SPRSL, STATUS or STORELOC. Code that loops
            ''' over groups by suffix must allow for that.
            ''' </summary>
            <DisplayName("MAPSEND_VALUE1")>
            Public Property MAPSEND_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSEND_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSEND_VALUE1Column, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSEND ]"
            ''' <summary>
            ''' In a grid built from this type, MAPSEND_VALUE and MAPSEND_VALUEDB appear under the
            ''' headers "MAPSEND_DESC" and "MAPSEND". Their code names MAPSEND_VALUE and
            ''' MAPSEND_VALUEDB do not appear.
            ''' </summary>
            <DisplayName("MAPSEND")>
            Public Property MAPSEND_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSEND_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSEND_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSEND_VALUEFIC ]"
            <DisplayName("MAPSEND_VALUEFIC")>
            Public Property MAPSEND_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSEND_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSEND_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSEND_VALUEINFOCONDPARAM ]"
            <DisplayName("MAPSEND_VALUEINFOCONDPARAM")>
            Public Property MAPSEND_VALUEINFOCONDPARAM As String
                Get
                    ' Like every getter in the file, this one reads the column member through the
                    ' cast on each call. A DOVEView that swaps its
                    ' MAPSEND_VALUEINFOCONDPARAMColumn object affects the next read with no change
                    ' to the row.
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSEND_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSEND_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSEND_VALUEQMODE ]"
            <DisplayName("MAPSEND_VALUEQMODE")>
            Public Property MAPSEND_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSEND_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSEND_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSENDOE_DESC ]"
            ''' <summary>
            ''' The MAPSENDOE group has five members and no _VALUE1, the same shape as the
            ''' MAPOWNEROE group above. MAPSENDOE_VALUE is shown as "MAPSENDOE_DESC".
            ''' </summary>
            <DisplayName("MAPSENDOE_DESC")>
            Public Property MAPSENDOE_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSENDOE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSENDOE_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSENDOE ]"
            ''' <summary>
            ''' Labelled "MAPSENDOE", the bare prefix, in keeping with every _VALUEDB property in
            ''' this part.
            ''' </summary>
            <DisplayName("MAPSENDOE")>
            Public Property MAPSENDOE_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSENDOE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSENDOE_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSENDOE_VALUEFIC ]"
            <DisplayName("MAPSENDOE_VALUEFIC")>
            Public Property MAPSENDOE_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSENDOE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSENDOE_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSENDOE_VALUEINFOCONDPARAM ]"
            <DisplayName("MAPSENDOE_VALUEINFOCONDPARAM")>
            Public Property MAPSENDOE_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSENDOE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSENDOE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSENDOE_VALUEQMODE ]"
            <DisplayName("MAPSENDOE_VALUEQMODE")>
            Public Property MAPSENDOE_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSENDOE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSENDOE_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSTAP_DESC ]"
            ''' <summary>
            ''' The MAPSTAP group has six members, including MAPSTAP_VALUE1. Its _VALUE property
            ''' shows as "MAPSTAP_DESC".
            ''' </summary>
            <DisplayName("MAPSTAP_DESC")>
            Public Property MAPSTAP_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSTAP_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSTAP_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSTAP_VALUE1 ]"
            ''' <summary>
            ''' MAPSTAP_VALUE1 has its own column, MAPSTAP_VALUE1Column. Writing it does not touch
            ''' MAPSTAP_VALUE, and writing MAPSTAP_VALUE does not touch it.
            ''' </summary>
            <DisplayName("MAPSTAP_VALUE1")>
            Public Property MAPSTAP_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSTAP_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSTAP_VALUE1Column, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSTAP ]"
            ''' <summary>
            ''' MAPSTAP_VALUEDB shows as "MAPSTAP", so "MAPSTAP" and "MAPSTAP_DESC" are the two
            ''' headers for this group's main pair of values.
            ''' </summary>
            <DisplayName("MAPSTAP")>
            Public Property MAPSTAP_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSTAP_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSTAP_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSTAP_VALUEFIC ]"
            <DisplayName("MAPSTAP_VALUEFIC")>
            Public Property MAPSTAP_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSTAP_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSTAP_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSTAP_VALUEINFOCONDPARAM ]"
            <DisplayName("MAPSTAP_VALUEINFOCONDPARAM")>
            Public Property MAPSTAP_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSTAP_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSTAP_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPSTAP_VALUEQMODE ]"
            <DisplayName("MAPSTAP_VALUEQMODE")>
            Public Property MAPSTAP_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPSTAP_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPSTAP_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORB_DESC ]"
            ''' <summary>
            ''' The MAPVORB group has the same six-member shape as MAPSEND and MAPSTAP.
            ''' MAPVORB_VALUE appears as "MAPVORB_DESC".
            ''' </summary>
            <DisplayName("MAPVORB_DESC")>
            Public Property MAPVORB_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORB_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORB_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORB_VALUE1 ]"
            <DisplayName("MAPVORB_VALUE1")>
            Public Property MAPVORB_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORB_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORB_VALUE1Column, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORB ]"
            ''' <summary>
            ''' MAPVORB_VALUEDB shows under the bare label "MAPVORB".
            ''' </summary>
            <DisplayName("MAPVORB")>
            Public Property MAPVORB_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORB_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORB_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORB_VALUEFIC ]"
            <DisplayName("MAPVORB_VALUEFIC")>
            Public Property MAPVORB_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORB_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORB_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORB_VALUEINFOCONDPARAM ]"
            <DisplayName("MAPVORB_VALUEINFOCONDPARAM")>
            Public Property MAPVORB_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORB_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORB_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORB_VALUEQMODE ]"
            <DisplayName("MAPVORB_VALUEQMODE")>
            Public Property MAPVORB_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORB_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORB_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORBOE_DESC ]"
            ''' <summary>
            ''' The MAPVORBOE group has five members and no _VALUE1. MAPVORBOE_VALUE appears as
            ''' "MAPVORBOE_DESC".
            ''' </summary>
            <DisplayName("MAPVORBOE_DESC")>
            Public Property MAPVORBOE_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORBOE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORBOE_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORBOE ]"
            <DisplayName("MAPVORBOE")>
            Public Property MAPVORBOE_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORBOE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORBOE_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORBOE_VALUEFIC ]"
            <DisplayName("MAPVORBOE_VALUEFIC")>
            Public Property MAPVORBOE_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORBOE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORBOE_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORBOE_VALUEINFOCONDPARAM ]"
            <DisplayName("MAPVORBOE_VALUEINFOCONDPARAM")>
            Public Property MAPVORBOE_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORBOE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORBOE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPVORBOE_VALUEQMODE ]"
            <DisplayName("MAPVORBOE_VALUEQMODE")>
            Public Property MAPVORBOE_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPVORBOE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPVORBOE_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRK_DESC ]"
            ''' <summary>
            ''' The MAPZRK group is the last of the four six-member groups with a _VALUE1 property.
            ''' MAPZRK_VALUE appears as "MAPZRK_DESC".
            ''' </summary>
            <DisplayName("MAPZRK_DESC")>
            Public Property MAPZRK_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRK_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRK_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRK_VALUE1 ]"
            <DisplayName("MAPZRK_VALUE1")>
            Public Property MAPZRK_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRK_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRK_VALUE1Column, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRK ]"
            ''' <summary>
            ''' MAPZRK_VALUEDB shows as "MAPZRK" and reads MAPZRK_VALUEDBColumn, which is separate
            ''' from MAPZRK_VALUEColumn.
            ''' </summary>
            <DisplayName("MAPZRK")>
            Public Property MAPZRK_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRK_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRK_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRK_VALUEFIC ]"
            <DisplayName("MAPZRK_VALUEFIC")>
            Public Property MAPZRK_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRK_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRK_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRK_VALUEINFOCONDPARAM ]"
            <DisplayName("MAPZRK_VALUEINFOCONDPARAM")>
            Public Property MAPZRK_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRK_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRK_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRK_VALUEQMODE ]"
            <DisplayName("MAPZRK_VALUEQMODE")>
            Public Property MAPZRK_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRK_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRK_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRKOE_DESC ]"
            ''' <summary>
            ''' The MAPZRKOE group has five members and no _VALUE1. MAPZRKOE_VALUE appears as
            ''' "MAPZRKOE_DESC".
            ''' </summary>
            <DisplayName("MAPZRKOE_DESC")>
            Public Property MAPZRKOE_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRKOE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRKOE_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRKOE ]"
            <DisplayName("MAPZRKOE")>
            Public Property MAPZRKOE_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRKOE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRKOE_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRKOE_VALUEFIC ]"
            <DisplayName("MAPZRKOE_VALUEFIC")>
            Public Property MAPZRKOE_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRKOE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRKOE_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRKOE_VALUEINFOCONDPARAM ]"
            <DisplayName("MAPZRKOE_VALUEINFOCONDPARAM")>
            Public Property MAPZRKOE_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRKOE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRKOE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ MAPZRKOE_VALUEQMODE ]"
            <DisplayName("MAPZRKOE_VALUEQMODE")>
            Public Property MAPZRKOE_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).MAPZRKOE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).MAPZRKOE_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ SPRSL_DESC ]"
            ''' <summary>
            ''' SPRSL starts the groups without an OE counterpart: SPRSL, STATUS and STORELOC, with
            ''' five members each and no _VALUE1. SPRSL_VALUE is still relabelled "SPRSL_DESC".
            ''' </summary>
            <DisplayName("SPRSL_DESC")>
            Public Property SPRSL_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).SPRSL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).SPRSL_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ SPRSL ]"
            ''' <summary>
            ''' SPRSL_VALUEDB shows as "SPRSL", following the same bare-prefix rule as the other
            ''' _VALUEDB properties.
            ''' </summary>
            <DisplayName("SPRSL")>
            Public Property SPRSL_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).SPRSL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).SPRSL_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ SPRSL_VALUEFIC ]"
            <DisplayName("SPRSL_VALUEFIC")>
            Public Property SPRSL_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).SPRSL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).SPRSL_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ SPRSL_VALUEINFOCONDPARAM ]"
            <DisplayName("SPRSL_VALUEINFOCONDPARAM")>
            Public Property SPRSL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).SPRSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).SPRSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ SPRSL_VALUEQMODE ]"
            <DisplayName("SPRSL_VALUEQMODE")>
            Public Property SPRSL_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).SPRSL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).SPRSL_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STATUS_DESC ]"
            ''' <summary>
            ''' The STATUS group has the same five-member shape as SPRSL. STATUS_VALUE appears as
            ''' "STATUS_DESC", and it is typed String like every other property here, with no
            ''' enumeration or range check.
            ''' </summary>
            <DisplayName("STATUS_DESC")>
            Public Property STATUS_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STATUS_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STATUS_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STATUS ]"
            ''' <summary>
            ''' STATUS_VALUEDB shows as "STATUS" and is stored in STATUS_VALUEDBColumn, apart from
            ''' STATUS_VALUE.
            ''' </summary>
            <DisplayName("STATUS")>
            Public Property STATUS_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STATUS_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STATUS_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STATUS_VALUEFIC ]"
            <DisplayName("STATUS_VALUEFIC")>
            Public Property STATUS_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STATUS_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STATUS_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STATUS_VALUEINFOCONDPARAM ]"
            <DisplayName("STATUS_VALUEINFOCONDPARAM")>
            Public Property STATUS_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STATUS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STATUS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STATUS_VALUEQMODE ]"
            <DisplayName("STATUS_VALUEQMODE")>
            Public Property STATUS_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STATUS_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STATUS_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STORELOC_DESC ]"
            ''' <summary>
            ''' STORELOC is the last group, with five members. STORELOC_VALUE appears as
            ''' "STORELOC_DESC". A new group added in this pattern needs a matching ...Column member
            ''' on DOVEView for each property, or the row view does not compile.
            ''' </summary>
            <DisplayName("STORELOC_DESC")>
            Public Property STORELOC_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STORELOC_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STORELOC_VALUEColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STORELOC ]"
            ''' <summary>
            ''' STORELOC_VALUEDB shows under the bare label "STORELOC".
            ''' </summary>
            <DisplayName("STORELOC")>
            Public Property STORELOC_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STORELOC_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STORELOC_VALUEDBColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STORELOC_VALUEFIC ]"
            <DisplayName("STORELOC_VALUEFIC")>
            Public Property STORELOC_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STORELOC_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STORELOC_VALUEFICColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STORELOC_VALUEINFOCONDPARAM ]"
            <DisplayName("STORELOC_VALUEINFOCONDPARAM")>
            Public Property STORELOC_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, DOVEView).STORELOC_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, DOVEView).STORELOC_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region
#Region "  [ STORELOC_VALUEQMODE ]"
            <DisplayName("STORELOC_VALUEQMODE")>
            Public Property STORELOC_VALUEQMODE As String
                Get
                    ' The getter path is the same as above: cast _container, read
                    ' STORELOC_VALUEQMODEColumn, and return [Get](Of String) for it. It fails the
                    ' same way when _container is not a DOVEView.
                    Return [Get](Of String)(CType(_container, DOVEView).STORELOC_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' The last setter passes the value straight to [Set] for
                    ' STORELOC_VALUEQMODEColumn, with no validation in this part.
                    [Set](CType(_container, DOVEView).STORELOC_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region
#End Region

        End Class

#End Region

    End Class

End Namespace
