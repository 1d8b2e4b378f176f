' Exposes ten groups of AKTEView columns as typed, read-write properties on the AKTERowView row
' class, 59 properties in all. Every property is a thin pass-through. It casts _container to
' AKTEView, takes the matching column member from it, and hands that column to the generic [Get]
' or [Set], so storage, conversion and any change handling all happen inside those two methods.
' Each group repeats one shape: a _VALUE property, sometimes numbered VALUE1 to VALUE3 fields,
' then _VALUEDB, FIC, INFOCONDPARAM and QMODE properties, each tagged with a DisplayName key. The
' one precondition shared by all of them is that _container refers to an AKTEView whenever a
' property is read or written.
Imports System.ComponentModel
Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AKTERowView
            Inherits ModelRowView

#Region "ERFVIELZW3ID"
            ''' <summary>
            ''' The DisplayName on each _VALUE property is the group name plus _DESC, not the
            ''' property's own name. For example, ERFVIELZW3ID_VALUE shows as ERFVIELZW3ID_DESC in a
            ''' PropertyGrid or in grid columns generated through TypeDescriptor, while reflection
            ''' still sees ERFVIELZW3ID_VALUE. Renaming the property leaves the displayed key
            ''' unchanged, and changing the key leaves the member name unchanged.
            ''' </summary>
            <DisplayName("ERFVIELZW3ID_DESC")>
            Public Property ERFVIELZW3ID_VALUE As String
                Get
                    ' The container is cast on every read rather than cached, so the row always
                    ' uses whatever _container holds at that moment. If _container is Nothing, the
                    ' column access throws NullReferenceException. If it holds any object that is
                    ' not an AKTEView, CType throws InvalidCastException.
                    Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEColumn)
                End Get
                Set(value As String)
                    ' The incoming value goes to [Set] exactly as given: nothing here trims,
                    ' validates or converts it, and a Nothing string is forwarded as Nothing, so
                    ' any checks or notifications belong to [Set] itself.
                    [Set](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1, VALUE2 and VALUE3 are the numbered fields of this group. This is the only
            ''' group with three; ERGDAT1ID, ERGDAT2ID and LANDSL stop at two, and the other six
            ''' groups have none.
            ''' </summary>
            <DisplayName("ERFVIELZW3ID_VALUE1")>
            Public Property ERFVIELZW3ID_VALUE1 As String
                Get
                    ' Each property must name its own column member. A block copied without
                    ' renaming the column would still compile and would make two properties read
                    ' and write the same field without any error.
                    Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the only property in the class typed Double. The property type and the type
            ''' argument passed to [Get] and [Set] are kept equal, so changing the type means
            ''' editing all three places together.
            ''' </summary>
            <DisplayName("ERFVIELZW3ID_VALUE2")>
            Public Property ERFVIELZW3ID_VALUE2 As Double
                Get
                    ' Because Double is a value type, this getter can never hand a caller Nothing,
                    ' unlike every String property here. What a row without a stored number yields
                    ' is decided inside [Get].
                    Return [Get](Of Double)(CType(_container, AKTEView).ERFVIELZW3ID_VALUE2Column)
                End Get
                Set(value As Double)
                    ' A caller cannot clear this field by assigning Nothing through the property,
                    ' because VB converts Nothing to 0.0 for a Double, so [Set] receives zero in
                    ' that case.
                    [Set](Of Double)(CType(_container, AKTEView).ERFVIELZW3ID_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE3 exists only in this group, so code that walks the numbered fields of every
            ''' group must not expect a third one anywhere else.
            ''' </summary>
            <DisplayName("ERFVIELZW3ID_VALUE3")>
            Public Property ERFVIELZW3ID_VALUE3 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUE3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The _VALUEDB property is the one whose DisplayName is the bare group name, here
            ''' ERFVIELZW3ID, while _VALUE above carries the _DESC suffix. A lookup by display name
            ''' for ERFVIELZW3ID therefore finds this property, not ERFVIELZW3ID_VALUE.
            ''' </summary>
            <DisplayName("ERFVIELZW3ID")>
            Public Property ERFVIELZW3ID_VALUEDB As String
                Get
                    ' Reads go to ERFVIELZW3ID_VALUEDBColumn, a separate member from the one
                    ' behind ERFVIELZW3ID_VALUE. Nothing in this class copies a value between the
                    ' two, so writing one does not update the other here.
                    Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FIC, INFOCONDPARAM and QMODE appear in all ten groups. For these three, the
            ''' DisplayName equals the property's own name, so the visible key and the member name
            ''' match.
            ''' </summary>
            <DisplayName("ERFVIELZW3ID_VALUEFIC")>
            Public Property ERFVIELZW3ID_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW3ID_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW3ID_VALUEINFOCONDPARAM As String
                Get
                    ' The string is returned as stored; this class gives INFOCONDPARAM no format
                    ' and does not parse or split it.
                    Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("ERFVIELZW3ID_VALUEQMODE")>
            Public Property ERFVIELZW3ID_VALUEQMODE As String
                Get
                    ' QMODE is also plain text here, so comparing it against expected values is
                    ' left to callers; the property does no case folding or trimming.
                    Return [Get](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERFVIELZW3ID_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "ERGDAT1ID"
            ''' <summary>
            ''' ERGDAT1ID repeats the previous group's shape minus VALUE3, giving seven members.
            ''' </summary>
            <DisplayName("ERGDAT1ID_DESC")>
            Public Property ERGDAT1ID_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ERGDAT1ID_VALUE1")>
            Public Property ERGDAT1ID_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("ERGDAT1ID_VALUE2")>
            Public Property ERGDAT1ID_VALUE2 As String
                Get
                    ' ERGDAT1ID_VALUE2 is read as String, although ERFVIELZW3ID_VALUE2 in the
                    ' previous group is a Double. The two are unrelated columns, and neither type
                    ' follows from the other, so matching suffixes say nothing about matching
                    ' types.
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' With the DisplayName pattern, a grid built from display names heads this column
            ''' ERGDAT1ID and heads ERGDAT1ID_VALUE's column ERGDAT1ID_DESC.
            ''' </summary>
            <DisplayName("ERGDAT1ID")>
            Public Property ERGDAT1ID_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Write access is public for every property, including the _VALUEDB ones. This
                    ' class adds no read-only guard, so any caller holding the row can overwrite
                    ' this field.
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("ERGDAT1ID_VALUEFIC")>
            Public Property ERGDAT1ID_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ERGDAT1ID_VALUEINFOCONDPARAM")>
            Public Property ERGDAT1ID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("ERGDAT1ID_VALUEQMODE")>
            Public Property ERGDAT1ID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT1ID_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "ERGDAT2ID"
            ''' <summary>
            ''' ERGDAT2ID has the same seven members as ERGDAT1ID, all String. A layout change in
            ''' one of these groups is not carried over to the other, so edits meant for both have
            ''' to be made twice.
            ''' </summary>
            <DisplayName("ERGDAT2ID_DESC")>
            Public Property ERGDAT2ID_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ERGDAT2ID_VALUE1")>
            Public Property ERGDAT2ID_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("ERGDAT2ID_VALUE2")>
            Public Property ERGDAT2ID_VALUE2 As String
                Get
                    ' This reads ERGDAT2ID_VALUE2Column, not the ERGDAT1ID column with the same
                    ' suffix. Swapping the 1 and the 2 in a copied block would compile and
                    ' silently read the other group's field.
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("ERGDAT2ID")>
            Public Property ERGDAT2ID_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("ERGDAT2ID_VALUEFIC")>
            Public Property ERGDAT2ID_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ERGDAT2ID_VALUEINFOCONDPARAM")>
            Public Property ERGDAT2ID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("ERGDAT2ID_VALUEQMODE")>
            Public Property ERGDAT2ID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).ERGDAT2ID_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "LAGORT"
            ''' <summary>
            ''' LAGORT is the first group with no numbered fields; it has only the five members
            ''' every group shares.
            ''' </summary>
            <DisplayName("LAGORT_DESC")>
            Public Property LAGORT_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("LAGORT")>
            Public Property LAGORT_VALUEDB As String
                Get
                    ' Like every getter in the class, this one holds no state of its own; the
                    ' value lives wherever [Get] keeps it for this column, so two row objects over
                    ' the same data read the same value.
                    Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("LAGORT_VALUEFIC")>
            Public Property LAGORT_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("LAGORT_VALUEINFOCONDPARAM")>
            Public Property LAGORT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("LAGORT_VALUEQMODE")>
            Public Property LAGORT_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LAGORT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LAGORT_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "LANDSL"
            ''' <summary>
            ''' LANDSL brings back VALUE1 and VALUE2, both String, which gives it seven members like
            ''' the two ERGDAT groups. It is the last group with numbered fields.
            ''' </summary>
            <DisplayName("LANDSL_DESC")>
            Public Property LANDSL_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LANDSL_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LANDSL_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("LANDSL_VALUE1")>
            Public Property LANDSL_VALUE1 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LANDSL_VALUE1Column)
                End Get
                Set(value As String)
                    ' Setting LANDSL_VALUE1 touches only LANDSL_VALUE1Column. Neither LANDSL_VALUE
                    ' nor LANDSL_VALUEDB is recomputed from it here.
                    [Set](Of String)(CType(_container, AKTEView).LANDSL_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("LANDSL_VALUE2")>
            Public Property LANDSL_VALUE2 As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LANDSL_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LANDSL_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("LANDSL")>
            Public Property LANDSL_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LANDSL_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LANDSL_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("LANDSL_VALUEFIC")>
            Public Property LANDSL_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LANDSL_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LANDSL_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("LANDSL_VALUEINFOCONDPARAM")>
            Public Property LANDSL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LANDSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LANDSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("LANDSL_VALUEQMODE")>
            Public Property LANDSL_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).LANDSL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).LANDSL_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "NAMEAGANID"
            ''' <summary>
            ''' From here to the end, each region has the same five String members as LAGORT. A
            ''' property added to one of these regions is not present in the others unless it is
            ''' added there too.
            ''' </summary>
            <DisplayName("NAMEAGANID_DESC")>
            Public Property NAMEAGANID_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("NAMEAGANID")>
            Public Property NAMEAGANID_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' The setter for the _VALUEDB field takes any string, including an empty one.
                    ' The empty string is passed to [Set] as is, and is not turned into Nothing.
                    [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("NAMEAGANID_VALUEFIC")>
            Public Property NAMEAGANID_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("NAMEAGANID_VALUEINFOCONDPARAM")>
            Public Property NAMEAGANID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("NAMEAGANID_VALUEQMODE")>
            Public Property NAMEAGANID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).NAMEAGANID_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "STANDORT"
            ''' <summary>
            ''' A read of STANDORT_VALUE goes through four steps: take _container, cast it to
            ''' AKTEView, fetch STANDORT_VALUEColumn, then call [Get](Of String) with that column
            ''' and return its result unchanged.
            ''' </summary>
            <DisplayName("STANDORT_DESC")>
            Public Property STANDORT_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("STANDORT")>
            Public Property STANDORT_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' The DisplayName on this property is STANDORT, while STANDORT_VALUE shows as
                    ' STANDORT_DESC, so the two are easy to tell apart in a UI even though both
                    ' are strings.
                    [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("STANDORT_VALUEFIC")>
            Public Property STANDORT_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("STANDORT_VALUEINFOCONDPARAM")>
            Public Property STANDORT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("STANDORT_VALUEQMODE")>
            Public Property STANDORT_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STANDORT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STANDORT_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "STATUSAKT"
            ''' <summary>
            ''' STATUSAKT, STATUSSACH and STATUSTX are three separate regions with identical
            ''' layouts. Each one points only at its own columns, and none of them reads or updates
            ''' another's fields.
            ''' </summary>
            <DisplayName("STATUSAKT_DESC")>
            Public Property STATUSAKT_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' In a PropertyGrid this shows as STATUSAKT, and STATUSAKT_VALUE above shows as
            ''' STATUSAKT_DESC.
            ''' </summary>
            <DisplayName("STATUSAKT")>
            Public Property STATUSAKT_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("STATUSAKT_VALUEFIC")>
            Public Property STATUSAKT_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("STATUSAKT_VALUEINFOCONDPARAM")>
            Public Property STATUSAKT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("STATUSAKT_VALUEQMODE")>
            Public Property STATUSAKT_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSAKT_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "STATUSSACH"
            ''' <summary>
            ''' STATUSSACH matches STATUSAKT member for member. Only the column names differ, so a
            ''' search-and-replace between the two regions has to catch every occurrence, in both
            ''' the getter and the setter.
            ''' </summary>
            <DisplayName("STATUSSACH_DESC")>
            Public Property STATUSSACH_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("STATUSSACH")>
            Public Property STATUSSACH_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("STATUSSACH_VALUEFIC")>
            Public Property STATUSSACH_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEFICColumn)
                End Get
                Set(value As String)
                    ' Reads and writes of STATUSSACH_VALUEFIC use the same column member, so a
                    ' value set here is what the getter returns next, as far as [Set] and [Get]
                    ' keep it.
                    [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("STATUSSACH_VALUEINFOCONDPARAM")>
            Public Property STATUSSACH_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("STATUSSACH_VALUEQMODE")>
            Public Property STATUSSACH_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSSACH_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
#Region "STATUSTX"
            ''' <summary>
            ''' STATUSTX is the last of the ten regions and has the same five String members as the
            ''' other status groups.
            ''' </summary>
            <DisplayName("STATUSTX_DESC")>
            Public Property STATUSTX_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSTX_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSTX_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("STATUSTX")>
            Public Property STATUSTX_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSTX_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSTX_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("STATUSTX_VALUEFIC")>
            Public Property STATUSTX_VALUEFIC As String
                Get
                    ' As everywhere else in the class, a missing AKTEView container surfaces here
                    ' as an exception at first access, not when the row object is created.
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSTX_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSTX_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("STATUSTX_VALUEINFOCONDPARAM")>
            Public Property STATUSTX_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("STATUSTX_VALUEQMODE")>
            Public Property STATUSTX_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEView).STATUSTX_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' Setting STATUSTX_VALUEQMODE forwards the string unchanged, as every setter
                    ' here does, so the class applies the same pass-through rule to all 59
                    ' properties.
                    [Set](Of String)(CType(_container, AKTEView).STATUSTX_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region
        End Class

    End Class

End Namespace
