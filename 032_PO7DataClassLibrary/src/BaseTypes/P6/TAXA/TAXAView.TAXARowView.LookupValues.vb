' Exposes lookup-related string fields of a TAXA row as typed properties on the nested row view,
' each one a pass-through to the base row's generic storage. Every getter and setter casts the
' shared _container field to TAXAView and hands the matching column object to MyBase.Get(Of
' String) or MyBase.Set, so no values are held in fields here and the container must already be a
' TAXAView whenever a property is touched. Properties come in per-field groups whose suffixes
' (VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE) each map to one column of the same
' name plus "Column". The DisplayName attributes supply the labels that System.ComponentModel
' consumers such as property grids and data binding show.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ETWLogging
Imports ObroFen.Data.Generic
Imports PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXARowView

Namespace BaseTypes.P6.TAXA
    Partial Public Class TAXAView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"

#End Region

        Partial Public Class TAXARowView
            Inherits ModelRowView

#Region "Properties"

#Region "Properties - Data"


            ''' <summary>
            ''' The NAMEAGANID group has three properties in this file, FIC, INFOCONDPARAM and
            ''' QMODE, and each is labelled with its own property name, unlike the _VALUE and
            ''' _VALUEDB pairs of the later groups.
            ''' </summary>
            <DisplayName("NAMEAGANID_VALUEFIC")>
            Public Property NAMEAGANID_VALUEFIC As String
                Get
                    ' DirectCast throws InvalidCastException when _container is some other
                    ' ModelView, and the member access throws NullReferenceException when it is
                    ' Nothing. The cast is redone on every access rather than cached, so it always
                    ' reads the current container.
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NAMEAGANID_VALUEFICColumn)
                End Get
                Set(value As String)
                    ' The value is passed on unchanged, including Nothing or an empty string. Any
                    ' validation, conversion or change notification is left to MyBase.Set, since
                    ' none happens in this accessor.
                    MyBase.Set(DirectCast(_container, TAXAView).NAMEAGANID_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' INFOCONDPARAM follows the same pattern as its siblings. The column is taken from the
            ''' container at call time, so the row must be attached before this is read or written.
            ''' </summary>
            <DisplayName("NAMEAGANID_VALUEINFOCONDPARAM")>
            Public Property NAMEAGANID_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NAMEAGANID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).NAMEAGANID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("NAMEAGANID_VALUEQMODE")>
            Public Property NAMEAGANID_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NAMEAGANID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).NAMEAGANID_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The property is named NEXTAKTIONID_VALUE but labelled "NEXTAKTIONID_DESC". Code that
            ''' finds properties by reflection uses the _VALUE name, while anything keyed on the
            ''' display label sees _DESC, so a rename must keep both sides consistent.
            ''' </summary>
            <DisplayName("NEXTAKTIONID_DESC")>
            Public Property NEXTAKTIONID_VALUE As String
                Get
                    ' The result is whatever the base returns for the column. Nothing is trimmed
                    ' and no default is substituted here, so callers must handle Nothing
                    ' themselves.
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Here the bare field name "NEXTAKTIONID" labels the _VALUEDB variant, not the _VALUE
            ''' one. A binding that looks up the plain name therefore lands on the DB column.
            ''' </summary>
            <DisplayName("NEXTAKTIONID")>
            Public Property NEXTAKTIONID_VALUEDB As String
                Get
                    ' _VALUE and _VALUEDB use separate columns. Writing one of them does nothing
                    ' to the other in this code, so keeping them in step is up to the caller.
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("NEXTAKTIONID_VALUEFIC")>
            Public Property NEXTAKTIONID_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("NEXTAKTIONID_VALUEINFOCONDPARAM")>
            Public Property NEXTAKTIONID_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' QMODE is the last of the five NEXTAKTIONID properties. The same five-suffix layout
            ''' repeats for TAXANLASS, TAXLDSL and TAXZHLÜBERPERS below.
            ''' </summary>
            <DisplayName("NEXTAKTIONID_VALUEQMODE")>
            Public Property NEXTAKTIONID_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).NEXTAKTIONID_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The TAXANLASS group repeats the label rule: _VALUE is shown as TAXANLASS_DESC,
            ''' _VALUEDB as the bare name, and FIC, INFOCONDPARAM and QMODE under their own names.
            ''' </summary>
            <DisplayName("TAXANLASS_DESC")>
            Public Property TAXANLASS_VALUE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXANLASS_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXANLASS_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("TAXANLASS")>
            Public Property TAXANLASS_VALUEDB As String
                Get
                    ' The getter resolves TAXANLASS_VALUEDBColumn against the cast container.
                    ' Because the cast yields a TAXAView-typed expression, a missing or renamed
                    ' column member shows up as a compile error, not a runtime failure.
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXANLASS_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXANLASS_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("TAXANLASS_VALUEFIC")>
            Public Property TAXANLASS_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXANLASS_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXANLASS_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The setter writes through the same column object the getter reads, so a value set
            ''' here is returned by the next read unless the base storage changes it.
            ''' </summary>
            <DisplayName("TAXANLASS_VALUEINFOCONDPARAM")>
            Public Property TAXANLASS_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXANLASS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXANLASS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("TAXANLASS_VALUEQMODE")>
            Public Property TAXANLASS_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXANLASS_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXANLASS_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' TAXLDSL has the same five-property layout and label pairing as TAXANLASS. Only the
            ''' column members differ, each named after its property with a "Column" suffix.
            ''' </summary>
            <DisplayName("TAXLDSL_DESC")>
            Public Property TAXLDSL_VALUE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXLDSL_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXLDSL_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("TAXLDSL")>
            Public Property TAXLDSL_VALUEDB As String
                Get
                    ' The bare label "TAXLDSL" again marks the DB-side column. The human-readable
                    ' variant is the _VALUE property shown as TAXLDSL_DESC.
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXLDSL_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXLDSL_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("TAXLDSL_VALUEFIC")>
            Public Property TAXLDSL_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXLDSL_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXLDSL_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("TAXLDSL_VALUEINFOCONDPARAM")>
            Public Property TAXLDSL_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXLDSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXLDSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Like every setter in this class, this one stores through MyBase.Set and keeps no
            ''' local copy. A read right after a write goes back to the base storage.
            ''' </summary>
            <DisplayName("TAXLDSL_VALUEQMODE")>
            Public Property TAXLDSL_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXLDSL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXLDSL_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The identifier contains the non-ASCII letter Ü, which VB allows in names. The
            ''' property, the DisplayName string and the TAXAView column member must all spell it
            ''' identically, so the source encoding has to keep that character intact.
            ''' </summary>
            <DisplayName("TAXZHLÜBERPERS_DESC")>
            Public Property TAXZHLÜBERPERS_VALUE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("TAXZHLÜBERPERS")>
            Public Property TAXZHLÜBERPERS_VALUEDB As String
                Get
                    ' The Ü also appears in the column member name TAXZHLÜBERPERS_VALUEDBColumn.
                    ' If it is changed to a plain U in only one place, the member reference no
                    ' longer compiles.
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("TAXZHLÜBERPERS_VALUEFIC")>
            Public Property TAXZHLÜBERPERS_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("TAXZHLÜBERPERS_VALUEINFOCONDPARAM")>
            Public Property TAXZHLÜBERPERS_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("TAXZHLÜBERPERS_VALUEQMODE")>
            Public Property TAXZHLÜBERPERS_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).TAXZHLÜBERPERS_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' UZ is the largest group with twelve properties: UZ_VALUE, shown as UZ_DESC, then
            ''' seven numbered variants UZ_VALUE1 to UZ_VALUE7, then the DB, FIC, INFOCONDPARAM and
            ''' QMODE quartet.
            ''' </summary>
            <DisplayName("UZ_DESC")>
            Public Property UZ_VALUE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Each numbered property is bound to its own column, UZ_VALUE1Column to
            ''' UZ_VALUE7Column. None of them shares storage with UZ_VALUE, and each is labelled
            ''' with its own name rather than a _DESC form.
            ''' </summary>
            <DisplayName("UZ_VALUE1")>
            Public Property UZ_VALUE1 As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUE1Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("UZ_VALUE2")>
            Public Property UZ_VALUE2 As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUE2Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUE2Column, value)
                End Set
            End Property

            <DisplayName("UZ_VALUE3")>
            Public Property UZ_VALUE3 As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUE3Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUE3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The numbered variants differ only in their suffix digit. Adding an eighth means
            ''' adding both this property shape and a matching UZ_VALUE8Column member on TAXAView.
            ''' </summary>
            <DisplayName("UZ_VALUE4")>
            Public Property UZ_VALUE4 As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUE4Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUE4Column, value)
                End Set
            End Property

            <DisplayName("UZ_VALUE5")>
            Public Property UZ_VALUE5 As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUE5Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUE5Column, value)
                End Set
            End Property

            <DisplayName("UZ_VALUE6")>
            Public Property UZ_VALUE6 As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUE6Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUE6Column, value)
                End Set
            End Property

            <DisplayName("UZ_VALUE7")>
            Public Property UZ_VALUE7 As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUE7Column)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUE7Column, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the other groups, the bare "UZ" label belongs to the DB variant. The
            ''' DisplayName strings are not unique per field stem, so a consumer keyed on labels
            ''' must expect this pairing.
            ''' </summary>
            <DisplayName("UZ")>
            Public Property UZ_VALUEDB As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("UZ_VALUEFIC")>
            Public Property UZ_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' INFOCONDPARAM for UZ goes through the same cast-and-delegate path. A container that
            ''' is not a TAXAView fails here just as it does for every other property.
            ''' </summary>
            <DisplayName("UZ_VALUEINFOCONDPARAM")>
            Public Property UZ_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This is the last property. A new field follows the same shape: a DisplayName
            ''' attribute, a String property, and a getter and setter that both cast _container and
            ''' use the matching column member, which must exist on TAXAView.
            ''' </summary>
            <DisplayName("UZ_VALUEQMODE")>
            Public Property UZ_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(_container, TAXAView).UZ_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, TAXAView).UZ_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region


#End Region

#Region "Methods"

#End Region

        End Class

    End Class

End Namespace
