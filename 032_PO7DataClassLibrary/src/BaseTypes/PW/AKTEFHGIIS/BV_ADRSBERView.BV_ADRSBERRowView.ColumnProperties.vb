' Gives each row of the enclosing view typed String properties, one per column that the view
' exposes, with no values kept in this class itself. Each getter and setter takes the owning view
' from the inherited _container and reads the matching column member from it. It then hands that
' column to the inherited Get(Of String) or Set(Of String), so the data lives wherever
' ModelRowView stores it. Every access needs _container to refer to a BV_ADRSBERView, or the first
' cast throws. The Partial declarations let this part join the other declarations of both classes.
Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BV_ADRSBERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The DisplayName here equals the property name. Component-model consumers such as
        ''' TypeDescriptor and data-binding grids therefore show the same label they would derive
        ''' from the name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSPOSTARTBER_VALUEQMODE")> _
        Public Property ADRSPOSTARTBER_VALUEQMODE() As String
            Get
                ' The outer DirectCast exposes the view's typed column member. The inner
                ' DirectCast pins it to ModelColumn(Of String) so it matches Get(Of String).
                ' DirectCast does no conversion, so a column of another type fails with
                ' InvalidCastException. If _container is Nothing, the member access throws
                ' NullReferenceException.
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The value goes to Set(Of String) unchanged, with no trimming, null check or
                ' validation in this class. Whatever the base Set does with Nothing or an empty
                ' string decides the result.
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSPOSTARTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display name differs from the property name. ADRSRABER_VALUE is labelled
        ''' "ADRSRABER_DESC", while ADRSRABER_VALUEDB below is labelled "ADRSRABER". Code that finds
        ''' properties by display name reaches a different property than one that finds them by
        ''' name, so renaming either side changes that pairing.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSRABER_DESC")> _
        Public Property ADRSRABER_VALUE() As String
            Get
                ' _container is read again on every access and no column is cached. The row
                ' therefore always uses the column of whatever view _container refers to at that
                ' moment.
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' ADRSRABER_VALUE and ADRSRABER_VALUEDB go through separate column members.
                ' Setting one here does nothing to the other.
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' For example, TypeDescriptor.GetProperties on a row yields a descriptor with Name
        ''' "ADRSRABER_VALUEDB" and DisplayName "ADRSRABER".
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSRABER")> _
        Public Property ADRSRABER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The FIC, INFOCONDPARAM and QMODE variants keep their display names equal to their
        ''' property names. Only the _VALUE and _VALUEDB pair in each group is relabelled.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSRABER_VALUEFIC")> _
        Public Property ADRSRABER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Like its neighbours, this column is typed String. Changing its type on the view also
        ''' requires changing both casts and both type arguments here.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSRABER_VALUEINFOCONDPARAM")> _
        Public Property ADRSRABER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSRABER_VALUEQMODE")> _
        Public Property ADRSRABER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSRABER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The ADRSSZBER group repeats the five-property layout of ADRSRABER. _VALUE shows as
        ''' "_DESC" and _VALUEDB shows as the bare prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSSZBER_DESC")> _
        Public Property ADRSSZBER_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' For example, binding a grid column to the display name "ADRSSZBER" reads and writes
        ''' ADRSSZBER_VALUEDBColumn, not ADRSSZBER_VALUEColumn.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSSZBER")> _
        Public Property ADRSSZBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSSZBER_VALUEFIC")> _
        Public Property ADRSSZBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRSSZBER_VALUEINFOCONDPARAM")> _
        Public Property ADRSSZBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' A mismatch between the view's column type and ModelColumn(Of String) surfaces only at
        ''' run time, on the first get or set of this property.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSSZBER_VALUEQMODE")> _
        Public Property ADRSSZBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).ADRSSZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The RT_ADRSKRZNAMEIDSBER group follows the same relabelling and keeps the RT_ prefix in
        ''' its display names.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_ADRSKRZNAMEIDSBER_DESC")> _
        Public Property RT_ADRSKRZNAMEIDSBER_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' For example, a descriptor with Name "RT_ADRSKRZNAMEIDSBER_VALUEDB" carries DisplayName
        ''' "RT_ADRSKRZNAMEIDSBER".
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_ADRSKRZNAMEIDSBER")> _
        Public Property RT_ADRSKRZNAMEIDSBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEFIC")> _
        Public Property RT_ADRSKRZNAMEIDSBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM")> _
        Public Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' A new column needs a member on BV_ADRSBERView with a matching Column suffix. Without it,
        ''' the typed member access fails to compile.
        ''' </summary>
        <System.ComponentModel.DisplayName("RT_ADRSKRZNAMEIDSBER_VALUEQMODE")> _
        Public Property RT_ADRSKRZNAMEIDSBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Like every setter here, this one passes value through as-is. Any change
                ' notification or tracking comes only from the inherited Set(Of String).
                Me.Set(Of String)(DirectCast(DirectCast(_container, BV_ADRSBERView).RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class

End Namespace
