' Gives each row of _PAIN_PAINST01View typed properties that read and write eleven of the view's
' columns: six taken from the _PAIN_PAINST01 table and five from its _PAIN_LINEFEED child table.
' Every accessor casts the row's container to _PAIN_PAINST01View and goes through one of the
' column properties that the view's CreateColumns fills. The properties therefore work only on
' rows of that view, and only after its columns have been created. The System.ComponentModel
' DisplayName attributes set the names that property descriptors, such as grid bindings, show in
' place of the long property names.
Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ADRS

    Partial Public Class _PAIN_PAINST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Methods and Properties specific to _PAIN_PAINST01Row can be defined in this class.
        ''' </summary>
        Partial Public Class _PAIN_PAINST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Shown as TARGETTABLENAME, without the "_PAIN_PAINST01_" prefix that the property
            ''' name carries. The same pattern holds for the next five properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("TARGETTABLENAME")> _
            Public Property _PAIN_PAINST01_TARGETTABLENAME() As String
                Get
                    ' CType on the container throws InvalidCastException if this row view sits in
                    ' a view of another type. The same applies to every accessor below.
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETTABLENAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETTABLENAMEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TARGETCOLUMNNAME")> _
            Public Property _PAIN_PAINST01_TARGETCOLUMNNAME() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETCOLUMNNAMEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETCOLUMNNAMEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("INSTRUCTION")> _
            Public Property _PAIN_PAINST01_INSTRUCTION() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_INSTRUCTIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_INSTRUCTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This is the only Integer property here. It maps to the view column built over the
            ''' table's Integer TARGETROWIDX column.
            ''' </summary>
            <System.ComponentModel.DisplayName("TARGETROWIDX")> _
            Public Property _PAIN_PAINST01_TARGETROWIDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETROWIDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_TARGETROWIDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as FEGRUID. The value passes straight through to the _PAIN_PAINST01 table's
            ''' FEGRUID column by way of the view column.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRUID")> _
            Public Property _PAIN_PAINST01_FEGRUID() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FEGRUIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FEGRUIDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FIELDID")> _
            Public Property _PAIN_PAINST01_FIELDID() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FIELDIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_PAINST01_FIELDIDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name matches the table row's _PAIN_LINEFEED_DESC property, which also
            ''' returns the child row's VALUE. The grid label therefore lines up with that accessor
            ''' rather than with this property's name.
            ''' </summary>
            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_DESC")> _
            Public Property _PAIN_LINEFEED_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUE only. The table row's _PAIN_LINEFEED setter is the path that
                    ' writes VALUEDB and VALUE together.
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This column and the next two reach child-table fields that the table row exposes
            ''' through no property of its own. The view is their only typed access from a
            ''' _PAIN_PAINST01 row.
            ''' </summary>
            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_VALUEFIC")> _
            Public Property _PAIN_LINEFEED_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_VALUEQMODE")> _
            Public Property _PAIN_LINEFEED_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("_PAIN_LINEFEED_VALUEINFOCONDPARAM")> _
            Public Property _PAIN_LINEFEED_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name matches the table row's _PAIN_LINEFEED property, which also reads
            ''' the child row's VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("_PAIN_LINEFEED")> _
            Public Property _PAIN_LINEFEED_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes VALUEDB alone. It skips the Compare.String check and the mirroring
                    ' into VALUE that the table row's _PAIN_LINEFEED setter performs.
                    Me.Set(Of String)(CType(Me._container, _PAIN_PAINST01View)._PAIN_LINEFEED_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
