Option Strict Off
Option Explicit On

Namespace BaseTypes.PW.ADRS

    Partial Public Class P5ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5ADRSRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The display name is the bare field code LANDSL rather than the property name. UI
            ''' that labels bound properties from DisplayNameAttribute shows the database value
            ''' under LANDSL.
            ''' </summary>
            <ComponentModel.DisplayName("LANDSL")> _
            Public Property LANDSL_VALUEDB() As String
                Get
                    ' Every accessor here casts _container to P5ADRSView. CType throws
                    ' InvalidCastException if this row view belongs to any other container, so
                    ' these rows are usable only inside a P5ADRSView.
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' The setter repeats the getter's cast and column lookup, so the property
                    ' reads and writes one and the same column. If the setter ever named a
                    ' different column than the getter, a value set here would not come back when
                    ' the property is read.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The FIC, INFOCONDPARAM and QMODE variants keep their full column-style names as
            ''' display names. Only the database value and the description value get shortened
            ''' labels.
            ''' </summary>
            <ComponentModel.DisplayName("LANDSL_VALUEFIC")> _
            Public Property LANDSL_VALUEFIC() As String
                Get
                    ' Each getter differs from its neighbours only in the column argument passed
                    ' to Get(Of String). A new field variant can be added by copying one property
                    ' and changing the DisplayName, the property name and both column references
                    ' together.
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    ' The value is passed straight to Set(Of String). No trimming, defaulting or
                    ' validation happens in this class, so an empty string or Nothing reaches Set
                    ' exactly as the caller gave it.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Here the label equals the property name, so lookups by DisplayName and by property
            ''' name find the same member. That does not hold for the DB and VALUE properties.
            ''' </summary>
            <ComponentModel.DisplayName("LANDSL_VALUEINFOCONDPARAM")> _
            Public Property LANDSL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    ' The cast runs on every access and is not cached. A row view whose container
                    ' changed would pick up the new container's column on the next call.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("LANDSL_VALUEQMODE")> _
            Public Property LANDSL_VALUEQMODE() As String
                Get
                    ' LANDSL has four properties in this class, while PERSART and SPRSL have five
                    ' each. The extra one in those groups is the plain _VALUE property labelled
                    ' _DESC.
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' If _container is Nothing, CType returns Nothing and reading the column
                    ' member throws NullReferenceException before Set is called. An unattached row
                    ' therefore fails on set as well as on get.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).LANDSL_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' PERSART_VALUE is labelled PERSART_DESC, while PERSART_VALUEDB below takes the plain
            ''' PERSART label. Keep this pairing when renaming anything, because labels and property
            ''' names do not match one to one.
            ''' </summary>
            <ComponentModel.DisplayName("PERSART_DESC")> _
            Public Property PERSART_VALUE() As String
                Get
                    ' PERSART_VALUE uses PERSART_VALUEColumn, a separate column from
                    ' PERSART_VALUEDBColumn. The description label and the database label
                    ' therefore bind to different stored values, not to one value under two names.
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("PERSART")> _
            Public Property PERSART_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' A UI column labelled PERSART writes through this setter into
                    ' PERSART_VALUEDBColumn, not into PERSART_VALUEColumn.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("PERSART_VALUEFIC")> _
            Public Property PERSART_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    ' All five PERSART properties are typed String, so any value kept in these
                    ' columns reaches callers as text through Get(Of String).
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("PERSART_VALUEINFOCONDPARAM")> _
            Public Property PERSART_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    ' The INFOCONDPARAM setter takes the same path as the others. Only the column
                    ' reference tells it apart from the FIC and QMODE setters.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("PERSART_VALUEQMODE")> _
            Public Property PERSART_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' This closes the PERSART group. The SPRSL group below uses the same five
                    ' suffixes in the same order, so the groups can be compared side by side.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).PERSART_VALUEQMODEColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("SPRSL_DESC")> _
            Public Property SPRSL_VALUE() As String
                Get
                    ' Reading SPRSL_VALUE returns the SPRSL_VALUEColumn content, which UI labelled
                    ' by DisplayName shows under SPRSL_DESC.
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' SPRSL follows the same scheme as PERSART. The database value carries the short SPRSL
            ''' label and SPRSL_VALUE carries SPRSL_DESC.
            ''' </summary>
            <ComponentModel.DisplayName("SPRSL")> _
            Public Property SPRSL_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writing a cell labelled SPRSL lands in SPRSL_VALUEDBColumn. The SPRSL_VALUE
                    ' property above is a separate column and is not updated by this setter.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEDBColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("SPRSL_VALUEFIC")> _
            Public Property SPRSL_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEFICColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("SPRSL_VALUEINFOCONDPARAM")> _
            Public Property SPRSL_VALUEINFOCONDPARAM() As String
                Get
                    ' The getter and setter for INFOCONDPARAM both use
                    ' SPRSL_VALUEINFOCONDPARAMColumn. Keep the two in step when renaming.
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <ComponentModel.DisplayName("SPRSL_VALUEQMODE")> _
            Public Property SPRSL_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    ' This is the last setter in the class. Like every other setter here, it
                    ' forwards value unchanged through the container cast.
                    Me.Set(Of String)(CType(Me._container, P5ADRSView).SPRSL_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
