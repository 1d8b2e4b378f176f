' Gives BV_BEZFEGRUBERRowView typed string properties over the ten view columns that
' BV_BEZFEGRUBERView builds in CreateColumns: five come from the BEZFEGRUBER child table and five
' from FARBEBER. Each getter and setter casts the row view's _Container to BV_BEZFEGRUBERView,
' takes the matching column property from it and passes that column to the base Get or Set. Those
' column properties return Nothing until the view's CreateColumns has run, so these properties
' depend on that setup being done first.
Namespace BaseTypes.P6.K270AKTE
Partial Public Class BV_BEZFEGRUBERView
    Inherits  ObroFen.Data.Specialized.ModelView


    Partial Public Class BV_BEZFEGRUBERRowView
        Inherits  ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The display labels follow the pairing used by the table row: VALUE carries the _DESC
        ''' label, matching BEZFEGRU_DESC, and VALUEDB further down carries the plain name
        ''' BEZFEGRUBER, matching BEZFEGRU.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZFEGRUBER_DESC")> _
        Public Property BEZFEGRUBER_VALUE() As String
        Get
            ' The view column is typed ModelColumn(Of String, String) and is cast to
            ' ModelColumn(Of String) before the base Get(Of String) receives it. If _Container is
            ' not a BV_BEZFEGRUBERView, the outer CType throws.
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        ''' <summary>
        ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own column names as display
        ''' names, unlike VALUE and VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZFEGRUBER_VALUEFIC")> _
        Public Property BEZFEGRUBER_VALUEFIC() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        <System.ComponentModel.DisplayName("BEZFEGRUBER_VALUEQMODE")> _
        Public Property BEZFEGRUBER_VALUEQMODE() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        <System.ComponentModel.DisplayName("BEZFEGRUBER_VALUEINFOCONDPARAM")> _
        Public Property BEZFEGRUBER_VALUEINFOCONDPARAM() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        ''' <summary>
        ''' This is the raw value of the BEZFEGRUBER child. The table-side setter
        ''' BV_BEZFEGRUBERRow.BEZFEGRU also copies the string into VALUE, which this setter does not
        ''' do itself.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZFEGRUBER")> _
        Public Property BEZFEGRUBER_VALUEDB() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).BEZFEGRUBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        ''' <summary>
        ''' The FARBEBER properties repeat the BEZFEGRUBER pattern against the FARBEBER_ view
        ''' columns, which CreateColumns builds over the columns of FARBEBERTable.
        ''' </summary>
        <System.ComponentModel.DisplayName("FARBEBER_DESC")> _
        Public Property FARBEBER_VALUE() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        <System.ComponentModel.DisplayName("FARBEBER_VALUEFIC")> _
        Public Property FARBEBER_VALUEFIC() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        <System.ComponentModel.DisplayName("FARBEBER_VALUEQMODE")> _
        Public Property FARBEBER_VALUEQMODE() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        <System.ComponentModel.DisplayName("FARBEBER_VALUEINFOCONDPARAM")> _
        Public Property FARBEBER_VALUEINFOCONDPARAM() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


        ''' <summary>
        ''' Labeled with the bare name FARBEBER, which pairs it with BV_BEZFEGRUBERRow.FARBE, the
        ''' property that returns the same underlying VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("FARBEBER")> _
        Public Property FARBEBER_VALUEDB() As String
        Get
            Return [Get](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
        End Get
        Set
            [Set](Of String)(CType(CType(Me._Container, BV_BEZFEGRUBERView).FARBEBER_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
        End Set
        End Property


    End Class

End Class
End Namespace
