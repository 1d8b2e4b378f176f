' Exposes cells of the rows in a P5AKTEView as String properties on its row class, so that callers
' and data-binding tools can read and write them by property name. Each getter and setter casts
' the inherited _container to P5AKTEView, takes the matching column object from it, and passes
' that column to the generic [Get] or [Set] of ModelRowView, which performs the read or write. No
' values are stored here: every access goes back through the container, so a row must belong to a
' P5AKTEView before any of these properties is used. The properties come in groups that share a
' column prefix, and each DisplayName sets the label that System.ComponentModel consumers, such as
' property grids, show.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE
    Partial Public Class P5AKTEView : Inherits ObroFen.Data.Specialized.ModelView
        'Klassen Datenmodell als Objekte laden
        Partial Public Class P5AKTERowView : Inherits ModelRowView

            'Spalten in Objektdatenmodell als Properties zur Verfügung stellen.
            'Die Spaltennamen entsprechen denen des Dbms!(werden nicht geprüft)
            <System.ComponentModel.DisplayName("NAMEAGANID_VALUEFIC")>
            Public Property NAMEAGANID_VALUEFIC As String
                Get
                    ' The cast is repeated on every access. If _container is Nothing, CType yields
                    ' Nothing and reading the column member throws a NullReferenceException. If
                    ' _container holds another view type, an InvalidCastException is raised before
                    ' any value is read.
                    Return [Get](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEFICColumn)
                End Get

                Set(value As String)
                    ' The setter passes the value on unchanged, and Nothing or an empty string is
                    ' not filtered out here. It uses the same column object as the getter above,
                    ' so both always address the same column of this row.
                    [Set](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' NAMEAGANID has only its _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE properties in
            ''' this class. As with every property here, the DisplayName string and the column
            ''' member are linked only by hand. A rename on one side does not follow on the other.
            ''' </summary>
            <System.ComponentModel.DisplayName("NAMEAGANID_VALUEINFOCONDPARAM")>
            Public Property NAMEAGANID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NAMEAGANID_VALUEQMODE")>
            Public Property NAMEAGANID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).NAMEAGANID_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The DisplayName differs from the property name here. Tools that read
            ''' System.ComponentModel attributes label this STATUSAKT_DESC, while code uses
            ''' STATUSAKT_VALUE and the view column STATUSAKT_VALUEColumn. Renaming the property
            ''' changes what code compiles against, not what a bound grid shows.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSAKT_DESC")>
            Public Property STATUSAKT_VALUE As String
                Get
                    ' Every property in this class is typed String, so status and type columns
                    ' reach callers as text. Any parse into another type is left to the code that
                    ' reads them.
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The bare name STATUSAKT is the display name of the _VALUEDB property. A grid column
            ''' headed STATUSAKT is therefore bound to STATUSAKT_VALUEDB, not to STATUSAKT_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSAKT")>
            Public Property STATUSAKT_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEDBColumn)
                End Get

                Set(value As String)
                    ' This setter writes only its own column. Nothing in this class updates
                    ' STATUSAKT_VALUE or the other members of the group to match.
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' From here on, the _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE properties keep
            ''' their DisplayName equal to the property name, unlike the _VALUE and _VALUEDB pair
            ''' above.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSAKT_VALUEFIC")>
            Public Property STATUSAKT_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSAKT_VALUEINFOCONDPARAM")>
            Public Property STATUSAKT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSAKT_VALUEQMODE")>
            Public Property STATUSAKT_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSAKT_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' STATUSSACH repeats the five-property layout of STATUSAKT. _VALUE is shown as
            ''' STATUSSACH_DESC, _VALUEDB as STATUSSACH, and the other three appear under their own
            ''' names.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSSACH_DESC")>
            Public Property STATUSSACH_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSSACH")>
            Public Property STATUSSACH_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEDBColumn)
                End Get

                Set(value As String)
                    ' As with STATUSAKT_VALUEDB, writing this column leaves STATUSSACH_VALUE and
                    ' the other STATUSSACH properties as they were.
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSSACH_VALUEFIC")>
            Public Property STATUSSACH_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSSACH_VALUEINFOCONDPARAM")>
            Public Property STATUSSACH_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSSACH_VALUEQMODE")>
            Public Property STATUSSACH_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSSACH_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' STATUSTX follows the same five-property layout and the same display-name rule:
            ''' STATUSTX_VALUE is shown as STATUSTX_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSTX_DESC")>
            Public Property STATUSTX_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTX")>
            Public Property STATUSTX_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEDBColumn)
                End Get

                Set(value As String)
                    ' Setting the _VALUEDB member changes only STATUSTX_VALUEDBColumn. Any other
                    ' STATUSTX property that must agree with it has to be set separately.
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTX_VALUEFIC")>
            Public Property STATUSTX_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTX_VALUEINFOCONDPARAM")>
            Public Property STATUSTX_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTX_VALUEQMODE")>
            Public Property STATUSTX_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTX_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' STATUSTXID is a separate group from STATUSTX, with its own five columns. Because the
            ''' names share a prefix, a text search for STATUSTX also finds these members, so check
            ''' the full name before changing one.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSTXID_DESC")>
            Public Property STATUSTXID_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name STATUSTXID belongs to the _VALUEDB property, in line with the other
            ''' groups.
            ''' </summary>
            <System.ComponentModel.DisplayName("STATUSTXID")>
            Public Property STATUSTXID_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEDBColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTXID_VALUEFIC")>
            Public Property STATUSTXID_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTXID_VALUEINFOCONDPARAM")>
            Public Property STATUSTXID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("STATUSTXID_VALUEQMODE")>
            Public Property STATUSTXID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).STATUSTXID_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VGART is the last group and has the same layout as the others. Nothing in this class
            ''' derives properties from the view's column list. A new view column therefore needs a
            ''' property in this same shape, with its own DisplayName and its own column member on
            ''' P5AKTEView.
            ''' </summary>
            <System.ComponentModel.DisplayName("VGART_DESC")>
            Public Property VGART_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).VGART_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).VGART_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' A grid column headed VGART shows VGART_VALUEDB. VGART_VALUE appears under
            ''' VGART_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("VGART")>
            Public Property VGART_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).VGART_VALUEDBColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).VGART_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VGART_VALUEFIC")>
            Public Property VGART_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).VGART_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).VGART_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VGART_VALUEINFOCONDPARAM")>
            Public Property VGART_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).VGART_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](Of String)(CType(_container, P5AKTEView).VGART_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VGART_VALUEQMODE")>
            Public Property VGART_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, P5AKTEView).VGART_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    ' Like every setter above, this one raises no change notification of its own.
                    ' Whether bound controls see the new value depends on what [Set] does.
                    [Set](Of String)(CType(_container, P5AKTEView).VGART_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class
End Namespace
