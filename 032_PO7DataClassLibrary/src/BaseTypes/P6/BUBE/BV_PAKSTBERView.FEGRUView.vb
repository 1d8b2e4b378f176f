' Typed data-model classes for FEGRU records, plus typed row accessors for the BV_PAKSTBER view.
' FEGRUTable holds the stored columns and creates FEGRURow objects. FEGRUView wraps those columns
' under FEGRU_-prefixed names in CreateColumns, and its NewRow wraps each table row in a
' FEGRURowView. FEGRURowView then reads and writes through the view columns, which lead back to
' the table columns. FEGRUTable.CreateView chooses a FEGRUView constructor by the runtime type of
' the parent row, so one table can be shown on its own, under a BUBE row, or under another FEGRU
' row.
Namespace BaseTypes.P6.BUBE
    Partial Public Class BV_PAKSTBERView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class BV_PAKSTBERRowView
            Inherits ObroFen.Data.ModelRowView



            ''' <summary>
            ''' Each BV_PAKSTBERRowView property casts _container to BV_PAKSTBERView and passes that
            ''' view's matching column to the inherited [Get] or [Set]. A row view held by a
            ''' container of any other type makes DirectCast throw InvalidCastException. The
            ''' DisplayName attribute sets the label for anything that reads DisplayNameAttribute,
            ''' such as a property grid or data binding.
            ''' </summary>
            <System.ComponentModel.DisplayName("PAUSTKTONRBER_VALUEINFOCONDPARAM")>
            Public Property PAUSTKTONRBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label "PAUSTKTONRBER" differs from the property name PAUSTKTONRBER_VALUEDB.
            ''' Bound displays show the short label, but code must use the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("PAUSTKTONRBER")>
            Public Property PAUSTKTONRBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAUSTKTONRBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The PAKSTSOLLBER group has five string properties: VALUE, VALUEFIC, VALUEQMODE,
            ''' VALUEINFOCONDPARAM and VALUEDB. The VALUE property carries a _DESC label and the
            ''' VALUEDB property carries the bare group name. The PAKSTHABENBER and PABUNETTOBER
            ''' groups below follow the same labelling.
            ''' </summary>
            <System.ComponentModel.DisplayName("PAKSTSOLLBER_DESC")>
            Public Property PAKSTSOLLBER_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PAKSTSOLLBER_VALUEFIC")>
            Public Property PAKSTSOLLBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PAKSTSOLLBER_VALUEQMODE")>
            Public Property PAKSTSOLLBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This label repeats the property name exactly, unlike the VALUE and VALUEDB entries
            ''' of the same group.
            ''' </summary>
            <System.ComponentModel.DisplayName("PAKSTSOLLBER_VALUEINFOCONDPARAM")>
            Public Property PAKSTSOLLBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label is the bare group name, so in a display this column stands for the group
            ''' itself.
            ''' </summary>
            <System.ComponentModel.DisplayName("PAKSTSOLLBER")>
            Public Property PAKSTSOLLBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTSOLLBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The PAKSTHABENBER group mirrors the PAKSTSOLLBER group. Renaming a property here
            ''' changes the name used by code and binding paths, but leaves the displayed label
            ''' alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("PAKSTHABENBER_DESC")>
            Public Property PAKSTHABENBER_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PAKSTHABENBER_VALUEFIC")>
            Public Property PAKSTHABENBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PAKSTHABENBER_VALUEQMODE")>
            Public Property PAKSTHABENBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PAKSTHABENBER_VALUEINFOCONDPARAM")>
            Public Property PAKSTHABENBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PAKSTHABENBER")>
            Public Property PAKSTHABENBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PAKSTHABENBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The PABUNETTOBER group has the same five-property layout. Its VALUE property is
            ''' labelled PABUNETTOBER_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("PABUNETTOBER_DESC")>
            Public Property PABUNETTOBER_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PABUNETTOBER_VALUEFIC")>
            Public Property PABUNETTOBER_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PABUNETTOBER_VALUEQMODE")>
            Public Property PABUNETTOBER_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PABUNETTOBER_VALUEINFOCONDPARAM")>
            Public Property PABUNETTOBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' As with the other groups, the VALUEDB property is labelled with the bare group name,
            ''' PABUNETTOBER.
            ''' </summary>
            <System.ComponentModel.DisplayName("PABUNETTOBER")>
            Public Property PABUNETTOBER_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, BV_PAKSTBERView).PABUNETTOBER_VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

    Partial Public Class FEGRUView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Binds the view straight to a FEGRUTable with no parent row. FEGRUTable.CreateView uses
        ''' this constructor when parentRow is Nothing. Every constructor passes the same view name,
        ''' "BUBE_FEGRU".
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New("BUBE_FEGRU", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of parentRow and all
        ''' forward to the same base constructor. They exist so that CreateView can call a matching
        ''' overload after its DirectCast.
        ''' </summary>
        Public Sub New(ByVal parentRow As BUBEView.BUBERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BUBE_FEGRU", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BUBEView.BUBETable.BUBERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BUBE_FEGRU", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Accepts a FEGRU row view as parent, so FEGRU data can be nested under FEGRU data through
        ''' the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BUBE_FEGRU", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BUBE_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks the table up under the key "FEGRU", the same name FEGRUTable passes to its base
        ''' constructor. DirectCast throws if that entry holds a table of another type. Only the
        ''' five value columns get view columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt = DirectCast(_tables("FEGRU"), FEGRUTable)

            ' Each view column pairs a prefixed name with a table column. For example, the view
            ' column "FEGRU_VALUE" reads table column "VALUE". PKEY, REFPKEY and IDX get no view
            ' column, so FEGRURowView cannot reach them.
            _FEGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUE", mt.VALUEColumn)
            Columns.Add(_FEGRU_VALUEColumn)

            _FEGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEFIC", mt.VALUEFICColumn)
            Columns.Add(_FEGRU_VALUEFICColumn)

            _FEGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn)
            Columns.Add(_FEGRU_VALUEQMODEColumn)

            _FEGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)

            _FEGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEDB", mt.VALUEDBColumn)
            Columns.Add(_FEGRU_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' The column fields stay Nothing until CreateColumns has run. The read-only properties
        ''' return them unchanged, so reading one earlier yields Nothing, and the row view accessors
        ''' would then pass Nothing to [Get] and [Set].
        ''' </summary>
        Protected _FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEColumn
            End Get
        End Property

        Protected _FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEFICColumn
            End Get
        End Property

        Protected _FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEQMODEColumn
            End Get
        End Property

        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps an inner table row in a FEGRURowView tied to this view. The cast requires a
        ''' FEGRUTable.FEGRURow, which is the type FEGRUTable.NewRow produces.
        ''' </summary>
        Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' Reports the row view type. FEGRUTable.RowType reports the table's own FEGRURow instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property


        Partial Public Class FEGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' The columns are ReadOnly fields created with each table instance. VB runs field
            ''' initializers after the MyBase.New call and before the rest of the constructor body,
            ''' so the fields already exist when AddColumns runs. PKEY is the only column flagged
            ''' IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' This constructor takes no parent table. Clone uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRU")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Both constructors call AddColumns before InitClass, so the full column set is
            ''' already in Columns when InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As BUBEView.BUBETable)
                MyBase.new("FEGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds a fresh table through the protected parameterless constructor and hands it to
            ''' InitClone. The new table is not given a parent BUBETable by this call.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return (InitClone(New FEGRUTable))
            End Function

            ''' <summary>
            ''' The order of the Add calls sets the column order in Columns: key columns first, then
            ''' IDX, then the five value columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Picks the FEGRUView constructor by checking the runtime type of parentRow in a fixed
            ''' order, with Nothing tested first. For example, a parent that is a
            ''' BUBEView.BUBERowView matches the second test and produces a view built from that row
            ''' and parentRelation. A parent of any type not listed falls through to the base class
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView

                If (parentRow Is Nothing) Then
                    result = New FEGRUView(Me)
                ElseIf (TypeOf parentRow Is BUBEView.BUBERowView) Then
                    result = New FEGRUView(DirectCast(parentRow, BUBEView.BUBERowView), parentRelation)
                ElseIf (TypeOf parentRow Is BUBEView.BUBETable.BUBERow) Then
                    result = New FEGRUView(DirectCast(parentRow, BUBEView.BUBETable.BUBERow), parentRelation)
                ElseIf (TypeOf parentRow Is FEGRUView.FEGRURowView) Then
                    result = New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
                ElseIf (TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow) Then
                    result = New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return (result)
            End Function
            ''' <summary>
            ''' Writes the row's RowIdentifier into the column returned by PrimaryKeyColumn, so a
            ''' new row has a key value before the caller sets anything else. PKEYColumn is the only
            ''' column here flagged IsPKey.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return (result)
            End Function
            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow, so a row obtained
            ''' here already has its key set.
            ''' </summary>
            Public Overloads Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property
            ''' <summary>
            ''' Always reports this table as LocalizeAble.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.LocalizeAble
                End Get
            End Property


            ''' <summary>
            ''' FEGRURow gives typed access to one stored FEGRU record. Each property casts
            ''' _container to FEGRUTable and passes the matching table column to [Get] or [Set].
            ''' </summary>
            Public Class FEGRURow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY and REFPKEY are reachable only through this table row, not through
                ''' FEGRURowView, because FEGRUView builds no view columns for them.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, FEGRUTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, FEGRUTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only non-string column. It is read and written as Integer through a
                ''' ModelColumn(Of Integer).
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        [Set](DirectCast(_container, FEGRUTable).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the four properties after it are the same table columns that FEGRUView
                ''' exposes as FEGRU_VALUE, FEGRU_VALUEFIC and so on.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, FEGRUTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, FEGRUTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, FEGRUTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, FEGRUTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](DirectCast(_container, FEGRUTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class


        End Class

        Partial Public Class FEGRURowView
            Inherits ObroFen.Data.ModelRowView


            ''' <summary>
            ''' FEGRURowView properties go through FEGRUView's prefixed view columns, not the table
            ''' columns, and cast _container to FEGRUView. FEGRU_VALUE is labelled "FEGRU_DESC",
            ''' matching the _DESC labelling used in BV_PAKSTBERRowView.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU_DESC")>
            Public Property FEGRU_VALUE() As String
                Get
                    Return [Get](DirectCast(_container, FEGRUView).FEGRU_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FEGRUView).FEGRU_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This label drops the FEGRU_ prefix, so the displayed name is "VALUEFIC" while code
            ''' uses FEGRU_VALUEFIC.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FEGRU_VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This label also drops the prefix and shows "VALUEQMODE".
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FEGRU_VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This label shows "VALUEINFOCONDPARAM" without the FEGRU_ prefix that the property
            ''' name carries.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRU_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB column is labelled with the bare name "FEGRU", the same way the other
            ''' groups label their VALUEDB columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU")>
            Public Property FEGRU_VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace
