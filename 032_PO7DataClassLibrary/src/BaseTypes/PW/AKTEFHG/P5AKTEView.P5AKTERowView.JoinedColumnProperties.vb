' Exposes columns of the parent P5AKTEView as String properties on each row view, so callers and
' data-binding code can read and write row values by property name. Each getter and setter takes
' the owning view from _container, reads the matching column property on it, casts that column to
' ModelColumn(Of String) and hands it to the inherited Get or Set. The row object keeps no copy of
' the values. The properties come in groups per base name with the suffixes VALUE, VALUEDB,
' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. In each group the DisplayName attribute gives the
' VALUE property a _DESC label and gives the VALUEDB property the bare base name.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Schema
Imports ObroFen.Data.Specialized
Imports PatConstants.lib04


Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5AKTERowView
            Inherits ModelRowView

            '#####################
            '# explizite Feldsicht So02
            '#####################


            ''' <summary>
            ''' P5AKTE:P5AKTE_NAMEAGANID_VALUEFIC
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("NAMEAGANID_VALUEFIC")>
            Public Property NAMEAGANID_VALUEFIC As String
                Get
                    ' Reads through the inherited Get, keyed by a column object that belongs to
                    ' the shared view, while Me supplies the row, so one column object serves
                    ' every row of that view. Casting _container to P5AKTEView throws
                    ' InvalidCastException if the row belongs to another kind of view.
                    Return Me.Get(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEFICColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes through the inherited Set with the same column object the getter
                    ' uses, so both accessors of a property always address one column.
                    Me.Set(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_NAMEAGANID_VALUEINFOCONDPARAM
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("NAMEAGANID_VALUEINFOCONDPARAM")>
            Public Property NAMEAGANID_VALUEINFOCONDPARAM As String
                Get
                    ' If _container is Nothing, CType yields Nothing and the member access on it
                    ' throws NullReferenceException, so a row view must be attached to its view
                    ' before any property here is touched.
                    Return Me.Get(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The value is passed to Set exactly as received, with no check for Nothing,
                    ' empty strings or length, so any such handling is left to the base row view.
                    Me.Set(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_NAMEAGANID_VALUEQMODE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("NAMEAGANID_VALUEQMODE")>
            Public Property NAMEAGANID_VALUEQMODE As String
                Get
                    ' The outer cast to ModelColumn(Of String) matches the property's declared
                    ' String type; if the object the view returns is not that type at run time,
                    ' the cast throws InvalidCastException instead of returning a wrong value.
                    Return Me.Get(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The column is looked up on the view at every call and is not cached in the
                    ' row, so if the view returns a different column object later, the next access
                    ' uses it.
                    Me.Set(CType(CType(_container, P5AKTEView).NAMEAGANID_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSAKT_VALUE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSAKT_DESC")>
            Public Property STATUSAKT_VALUE As String
                Get
                    ' The display label is STATUSAKT_DESC while the property name stays
                    ' STATUSAKT_VALUE, so a grid that reads DisplayName shows the _DESC label, but
                    ' binding by name still needs STATUSAKT_VALUE.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Assigning here changes only the VALUE column, and none of the other
                    ' STATUSAKT columns is touched by this setter.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSAKT_VALUEDB
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSAKT")>
            Public Property STATUSAKT_VALUEDB As String
                Get
                    ' The display name is STATUSAKT, without the VALUEDB suffix, so in a grid
                    ' titled from DisplayName this column, and not STATUSAKT_VALUE, appears under
                    ' the plain base name.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEDBColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Example: row.STATUSAKT_VALUEDB = "X" calls Set with
                    ' view.STATUSAKT_VALUEDBColumn and "X", and reading row.STATUSAKT_VALUEDB
                    ' afterwards calls Get with that same column object.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSAKT_VALUEFIC
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSAKT_VALUEFIC")>
            Public Property STATUSAKT_VALUEFIC As String
                Get
                    ' The display name equals the property name here, as for every VALUEFIC,
                    ' VALUEINFOCONDPARAM and VALUEQMODE property in this file.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEFICColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Like every setter here, this one raises no event and does no validation of
                    ' its own.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSAKT_VALUEINFOCONDPARAM
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSAKT_VALUEINFOCONDPARAM")>
            Public Property STATUSAKT_VALUEINFOCONDPARAM As String
                Get
                    ' The view's column property must return an object that can be cast to
                    ' ModelColumn(Of String), or every read fails at the cast before Get is
                    ' reached.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The cast sequence is the same as in the getter above it, so one bad column
                    ' type breaks both accessors together.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSAKT_VALUEQMODE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSAKT_VALUEQMODE")>
            Public Property STATUSAKT_VALUEQMODE As String
                Get
                    ' Reading returns whatever Get yields for this column and row, including
                    ' Nothing, with no default value applied here.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The value is written only to the QMODE column of STATUSAKT.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSAKT_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSSACH_VALUE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSSACH_DESC")>
            Public Property STATUSSACH_VALUE As String
                Get
                    ' This property starts the STATUSSACH group, whose five properties follow the
                    ' same label pattern as STATUSAKT: the VALUE property is shown as
                    ' STATUSSACH_DESC.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Only the VALUE column is written, and the DESC label does not change which
                    ' column is addressed.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSSACH_VALUEDB
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSSACH")>
            Public Property STATUSSACH_VALUEDB As String
                Get
                    ' Shown under the bare name STATUSSACH because of its DisplayName, while code
                    ' must use the property name STATUSSACH_VALUEDB.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEDBColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Goes through the same two casts as the getter and then Set, so a detached
                    ' row throws before anything is stored.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSSACH_VALUEFIC
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSSACH_VALUEFIC")>
            Public Property STATUSSACH_VALUEFIC As String
                Get
                    ' The column comes from the view's STATUSSACH_VALUEFICColumn property, which
                    ' is read again on each access.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEFICColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The string is forwarded unchanged to Set for this row and column.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSSACH_VALUEINFOCONDPARAM
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSSACH_VALUEINFOCONDPARAM")>
            Public Property STATUSSACH_VALUEINFOCONDPARAM As String
                Get
                    ' The result is typed as String only through the ModelColumn(Of String) cast;
                    ' no conversion is done in this property.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Setting this property writes only to the INFOCONDPARAM column of the
                    ' STATUSSACH group.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSSACH_VALUEQMODE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSSACH_VALUEQMODE")>
            Public Property STATUSSACH_VALUEQMODE As String
                Get
                    ' Follows the same path as every getter here: the container is cast to the
                    ' view, the column is read and cast, and then Get is called on Me.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes the QMODE column of STATUSSACH for this row through the inherited
                    ' Set.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSSACH_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTX_VALUE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTX_DESC")>
            Public Property STATUSTX_VALUE As String
                Get
                    ' This property starts the STATUSTX group, and its DisplayName maps it to the
                    ' label STATUSTX_DESC.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Only the STATUSTX VALUE column changes, and the other STATUSTX properties
                    ' keep their values.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTX_VALUEDB
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTX")>
            Public Property STATUSTX_VALUEDB As String
                Get
                    ' Shown as STATUSTX in a DisplayName-based grid, although the property is
                    ' named STATUSTX_VALUEDB.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEDBColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Example: setting "" stores the empty string through Set with
                    ' view.STATUSTX_VALUEDBColumn, and nothing here turns it into Nothing.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTX_VALUEFIC
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTX_VALUEFIC")>
            Public Property STATUSTX_VALUEFIC As String
                Get
                    ' If _container holds a P5AKTEView whose column property returns Nothing,
                    ' CType keeps Nothing and the outcome depends on how the inherited Get treats
                    ' a Nothing column.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEFICColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The same column lookup as in the getter, and then Set for this row.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTX_VALUEINFOCONDPARAM
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTX_VALUEINFOCONDPARAM")>
            Public Property STATUSTX_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the INFOCONDPARAM column of STATUSTX, and the display name equals the
                    ' property name.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Forwards the value to Set unchanged.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTX_VALUEQMODE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTX_VALUEQMODE")>
            Public Property STATUSTX_VALUEQMODE As String
                Get
                    ' The column is resolved from the view on every read, so repeated reads in a
                    ' loop repeat both casts each time.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTX_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes the QMODE column of STATUSTX for this row.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTX_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTXID_VALUE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTXID_DESC")>
            Public Property STATUSTXID_VALUE As String
                Get
                    ' This property starts the STATUSTXID group, which is kept apart from STATUSTX
                    ' by its own columns; its VALUE property is labelled STATUSTXID_DESC.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes only the STATUSTXID VALUE column, so the STATUSTX columns are not
                    ' affected.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTXID_VALUEDB
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTXID")>
            Public Property STATUSTXID_VALUEDB As String
                Get
                    ' Labelled with the bare name STATUSTXID, following the same VALUEDB pattern
                    ' as the other groups.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEDBColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The cast of _container happens before Set, so on a detached row the
                    ' exception comes before any value is stored.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTXID_VALUEFIC
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTXID_VALUEFIC")>
            Public Property STATUSTXID_VALUEFIC As String
                Get
                    ' Uses the view's STATUSTXID_VALUEFICColumn, and the label equals the property
                    ' name.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEFICColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Forwards the value for the FIC column of this group to Set.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTXID_VALUEINFOCONDPARAM
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTXID_VALUEINFOCONDPARAM")>
            Public Property STATUSTXID_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the INFOCONDPARAM column of STATUSTXID through the inherited Get.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The setter mirrors the getter's column lookup exactly.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_STATUSTXID_VALUEQMODE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STATUSTXID_VALUEQMODE")>
            Public Property STATUSTXID_VALUEQMODE As String
                Get
                    ' Reads the QMODE column of STATUSTXID for this row.
                    Return Me.Get(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes the QMODE column, with no validation here.
                    Me.Set(CType(CType(_container, P5AKTEView).STATUSTXID_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_VGART_VALUE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VGART_DESC")>
            Public Property VGART_VALUE As String
                Get
                    ' This property starts the VGART group, whose VALUE property is labelled
                    ' VGART_DESC by its DisplayName.
                    Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Only the VGART VALUE column is written by this setter.
                    Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_VGART_VALUEDB
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VGART")>
            Public Property VGART_VALUEDB As String
                Get
                    ' Shown under the bare name VGART, while binding by name needs VGART_VALUEDB.
                    Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEDBColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Example: row.VGART_VALUEDB = Nothing passes Nothing to Set with
                    ' view.VGART_VALUEDBColumn, and this setter applies no default.
                    Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_VGART_VALUEFIC
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VGART_VALUEFIC")>
            Public Property VGART_VALUEFIC As String
                Get
                    ' Reads the FIC column of VGART through the view's column property.
                    Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEFICColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Forwards the value to Set for the VGART FIC column.
                    Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_VGART_VALUEINFOCONDPARAM
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VGART_VALUEINFOCONDPARAM")>
            Public Property VGART_VALUEINFOCONDPARAM As String
                Get
                    ' Reads the INFOCONDPARAM column of VGART, and the label equals the property
                    ' name.
                    Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes the INFOCONDPARAM column of VGART for this row.
                    Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' P5AKTE:P5AKTE_VGART_VALUEQMODE
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VGART_VALUEQMODE")>
            Public Property VGART_VALUEQMODE As String
                Get
                    ' Last of the VGART group, and it follows the same container cast, column cast
                    ' and inherited Get as every property above.
                    Return Me.Get(CType(CType(_container, P5AKTEView).VGART_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Writes the QMODE column of VGART and leaves the other columns of the row as
                    ' they were.
                    Me.Set(CType(CType(_container, P5AKTEView).VGART_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
                End Set
            End Property
        End Class

    End Class
End Namespace
