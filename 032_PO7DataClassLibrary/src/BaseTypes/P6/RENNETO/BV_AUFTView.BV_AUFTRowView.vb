Namespace BaseTypes.P6.RENNETO
Partial Public Class BV_AUFTView

    Partial Public Class BV_AUFTRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The display names follow the table row. VALUE is shown as AUFTBETRAGBER_DESC and VALUEDB
        ''' under the bare table name, matching AUFTBETRAG_DESC and AUFTBETRAG on BV_AUFTRow.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTBETRAGBER_DESC")> _
        Public Property AUFTBETRAGBER_VALUE() As String
            Get
                ' The view column is declared as ModelColumn(Of String, String) but is used here
                ' as ModelColumn(Of String). The outer DirectCast throws InvalidCastException if
                ' _container is not a BV_AUFTView.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writes only this view column. AUFTBETRAGBER_VALUEDB is left as it was.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under its own column name. The view passes it through without any further logic.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTBETRAGBER_VALUEFIC")> _
        Public Property AUFTBETRAGBER_VALUEFIC() As String
            Get
                ' Reads the view's own AUFTBETRAGBER_VALUEFIC column through [Get]. Unlike
                ' BV_AUFTRow.AUFTBETRAGBER_Row, this getter has no find-or-create step, so it
                ' returns whatever the view column already holds.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The write goes straight to the view column with no comparison against the
                ' current value, so assigning the same string still passes through [Set].
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Here the display name equals the property name. In each group only the VALUE and VALUEDB
        ''' properties are shown under a different name.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTBETRAGBER_VALUEQMODE")> _
        Public Property AUFTBETRAGBER_VALUEQMODE() As String
            Get
                ' Same cast path as the other getters: the inner DirectCast needs _container to be
                ' a BV_AUFTView.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last of the three columns in the group that are shown under their own names
        ''' and passed through unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTBETRAGBER_VALUEINFOCONDPARAM")> _
        Public Property AUFTBETRAGBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Nothing here keeps this column in step with AUFTBETRAGBER_VALUE or
                ' AUFTBETRAGBER_VALUEDB; each property writes only its own view column.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This setter writes only the VALUEDB view column. Unlike BV_AUFTRow.AUFTBETRAG, it does
        ''' not copy the value into AUFTBETRAGBER_VALUE, and no equality check guards the write.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTBETRAGBER")> _
        Public Property AUFTBETRAGBER_VALUEDB() As String
            Get
                ' A component that reads DisplayName through System.ComponentModel shows this
                ' stored value under the bare name AUFTBETRAGBER, next to AUFTBETRAGBER_VALUE
                ' shown as AUFTBETRAGBER_DESC.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' The value, including Nothing, goes to [Set] as given; this property does no
                ' conversion or check of its own.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTBETRAGBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under the _DESC name, the same as on the table row.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTKENNZBER_DESC")> _
        Public Property AUFTKENNZBER_VALUE() As String
            Get
                ' This second group follows the AUFTBETRAGBER pattern for AUFTKENNZBER. VALUE
                ' appears as AUFTKENNZBER_DESC and VALUEDB under the bare name AUFTKENNZBER.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Setting the display value here does not touch AUFTKENNZBER_VALUEDB, so after
                ' this write the two view columns can hold different strings.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display name equals the property name, as for the matching AUFTBETRAGBER property.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTKENNZBER_VALUEFIC")> _
        Public Property AUFTKENNZBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' This is an unguarded write to this one view column, the same as in the other
                ' groups.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AUFTKENNZBER_VALUEQMODE")> _
        Public Property AUFTKENNZBER_VALUEQMODE() As String
            Get
                ' This getter passes through with the same double cast as its neighbours, reading
                ' only the view column.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last pass-through column of the AUFTKENNZBER group, shown under its own
        ''' name.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTKENNZBER_VALUEINFOCONDPARAM")> _
        Public Property AUFTKENNZBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As with AUFTBETRAGBER_VALUEDB, setting this leaves AUFTKENNZBER_VALUE unchanged and
        ''' writes even when the value is equal.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTKENNZBER")> _
        Public Property AUFTKENNZBER_VALUEDB() As String
            Get
                ' This reads the same VALUEDB that BV_AUFTRow.AUFTKENNZ returns on the table row,
                ' but from the view column, with no child row lookup.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Any value goes straight to [Set], including one equal to the current value.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTKENNZBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under the _DESC name, the same as on the table row.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTPERSONBER_DESC")> _
        Public Property AUFTPERSONBER_VALUE() As String
            Get
                ' This third group applies the same pattern to AUFTPERSONBER. VALUE is listed as
                ' AUFTPERSONBER_DESC, matching AUFTPERSON_DESC on BV_AUFTRow.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Writing the display text leaves AUFTPERSONBER_VALUEDB as it was.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This property is shown under its own name and only reads and writes its own view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTPERSONBER_VALUEFIC")> _
        Public Property AUFTPERSONBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display name equals the property name, as for the matching properties in the other
        ''' three groups.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTPERSONBER_VALUEQMODE")> _
        Public Property AUFTPERSONBER_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last pass-through column of the AUFTPERSONBER group.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTPERSONBER_VALUEINFOCONDPARAM")> _
        Public Property AUFTPERSONBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As with AUFTBETRAGBER_VALUEDB, setting this leaves AUFTPERSONBER_VALUE unchanged and
        ''' writes even when the value is equal.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTPERSONBER")> _
        Public Property AUFTPERSONBER_VALUEDB() As String
            Get
                ' It is shown under the bare name AUFTPERSONBER and reads the same stored value
                ' that BV_AUFTRow.AUFTPERSON reads on the table side.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' This is an unguarded write: even an equal value goes through [Set].
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTPERSONBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under the _DESC name, the same as on the table row.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTUSTBER_DESC")> _
        Public Property AUFTUSTBER_VALUE() As String
            Get
                ' This fourth and last group applies the same pattern to AUFTUSTBER, with VALUE
                ' listed as AUFTUSTBER_DESC.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' Setting the display value does not touch AUFTUSTBER_VALUEDB.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This property is shown under its own name and passed through unchanged.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTUSTBER_VALUEFIC")> _
        Public Property AUFTUSTBER_VALUEFIC() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The display name equals the property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTUSTBER_VALUEQMODE")> _
        Public Property AUFTUSTBER_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last pass-through column of the AUFTUSTBER group.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTUSTBER_VALUEINFOCONDPARAM")> _
        Public Property AUFTUSTBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' As with AUFTBETRAGBER_VALUEDB, setting this leaves AUFTUSTBER_VALUE unchanged and writes
        ''' even when the value is equal.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFTUSTBER")> _
        Public Property AUFTUSTBER_VALUEDB() As String
            Get
                ' It is shown under the bare name AUFTUSTBER, alongside AUFTUSTBER_VALUE shown as
                ' AUFTUSTBER_DESC.
                Return [Get](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                ' This writes only the AUFTUSTBER_VALUEDB view column, whatever the current value.
                [Set](DirectCast(DirectCast(_container, BV_AUFTView).AUFTUSTBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class

End Namespace
