' Exposes the address sub-table VERBANDBER as a typed table, a typed row and a typed view.
' VERBANDBERTable holds eight columns and creates its rows with the primary key already filled in.
' CreateView picks a VERBANDBERView constructor from the runtime type of the parent row it
' receives. When the view builds its columns, it wraps five of the table's value columns in view
' columns whose names carry a "VERBANDBER_" prefix. VERBANDBERRowView reads and writes row data
' only through those view columns, so the key, reference key and index columns cannot be reached
' through a row view.
Imports PatConstants

Namespace BaseTypes.P6.ADRS
    Partial Public Class VERBANDBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' These five view columns stay Nothing until CreateColumns assigns them, and nothing else
        ''' sets them. The public properties and every VERBANDBERRowView accessor read them, so
        ''' those accessors need CreateColumns to have run first.
        ''' </summary>
        Protected _VERBANDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBANDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBANDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBANDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _VERBANDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Builds a root view over a whole table with no parent row. Every constructor passes the
        ''' same view name, "ADRS_VERBANDBER", to the base.
        ''' </summary>
        Public Sub New(ByVal mt As VERBANDBERTable)
            MyBase.New("ADRS_VERBANDBER", mt)
        End Sub
        ''' <summary>
        ''' The parent can be an ADRS row or row view, or a VERBANDBER row or row view. These
        ''' overloads exist so CreateView can forward each of those types unchanged, together with
        ''' the relation, to the matching base constructor.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_VERBANDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_VERBANDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As VERBANDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_VERBANDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As VERBANDBERTable.VERBANDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_VERBANDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Looks up the table registered under "VERBANDBER" in _tables. The CType fails with an
        ''' InvalidCastException if that entry is not a VERBANDBERTable. Each view column takes a
        ''' prefixed name, wraps one table column, receives two Nothing arguments and an empty
        ''' filter array, and is added in VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB
        ''' order. PKEY, REFPKEY and IDX get no view column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As VERBANDBERTable = CType(_tables.Value("VERBANDBER"), VERBANDBERTable)
            _VERBANDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBANDBER_VALUE", t.VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_VERBANDBER_VALUEColumn)
            _VERBANDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBANDBER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_VERBANDBER_VALUEFICColumn)
            _VERBANDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBANDBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_VERBANDBER_VALUEQMODEColumn)
            _VERBANDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBANDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_VERBANDBER_VALUEINFOCONDPARAMColumn)
            _VERBANDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VERBANDBER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Columns.Add(_VERBANDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These read-only properties return the fields set in CreateColumns, and they return
        ''' Nothing before that method runs.
        ''' </summary>
        Public ReadOnly Property VERBANDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBANDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VERBANDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBANDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VERBANDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBANDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VERBANDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBANDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VERBANDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VERBANDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in a VERBANDBERRowView owned by this view. The DirectCast throws if
        ''' the inner row is not a VERBANDBERRow, so this view can only hold rows created by a
        ''' VERBANDBERTable.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New VERBANDBERRowView(Me, DirectCast(innerRow, VERBANDBERTable.VERBANDBERRow))
        End Function
        ''' <summary>
        ''' Reports VERBANDBERRowView as the row type, which matches what NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VERBANDBERRowView)
            End Get
        End Property

        Partial Public Class VERBANDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The fields are ReadOnly, so each one can only be assigned inside a constructor. That
            ''' is why both constructors build the full set. PKEY is the only column flagged IsPKey.
            ''' IDX defaults to 0 and every string column defaults to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' This parentless constructor is protected and is used by Clone. The columns must
            ''' exist before AddColumns runs, otherwise Nothing would be added to Columns.
            ''' AddColumns also runs before InitClass, so the columns are already registered when
            ''' InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VERBANDBER")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Builds the same eight columns as the protected constructor, but ties the table to a
            ''' parent ADRS table. Any change to a column definition has to be repeated in both
            ''' constructors, or cloned tables will differ from their source.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("VERBANDBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the new instance with the parentless constructor and hands it to InitClone.
            ''' The table passed in therefore starts with no parent table, whatever the source table
            ''' had.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VERBANDBERTable())
            End Function

            ''' <summary>
            ''' Sets the column order: the key column, then the reference key and index, then the
            ''' five value columns. Positional access to Columns depends on this order.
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
            ''' Dispatches on the runtime type of parentRow. Nothing gives a root view over this
            ''' table. Each of the four known row types goes to its matching VERBANDBERView
            ''' constructor. Any other type falls through to the base implementation. The CObj
            ''' before DirectCast converts the ModelRowBase-typed argument so it can be narrowed to
            ''' the concrete row type.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New VERBANDBERView(Me)
                ElseIf (TypeOf parentRow Is ADRSView.ADRSRowView) Then
                    Return New VERBANDBERView(DirectCast(CObj(parentRow), ADRSView.ADRSRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow) Then
                    Return New VERBANDBERView(DirectCast(CObj(parentRow), ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf (TypeOf parentRow Is VERBANDBERView.VERBANDBERRowView) Then
                    Return New VERBANDBERView(DirectCast(CObj(parentRow), VERBANDBERView.VERBANDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is VERBANDBERView.VERBANDBERTable.VERBANDBERRow) Then
                    Return New VERBANDBERView(DirectCast(CObj(parentRow), VERBANDBERView.VERBANDBERTable.VERBANDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column before base
            ''' initialisation runs. A row made by NewRow therefore starts with its PKEY equal to
            ''' its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function

            ''' <summary>
            ''' Every new row goes through InitRow, so it arrives with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New VERBANDBERRow(Me))
            End Function
            ''' <summary>
            ''' Matches the VERBANDBERRow type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(VERBANDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table's kind as the TDB member of enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.TDB
                End Get
            End Property
            ''' <summary>
            ''' Each property casts _container to VERBANDBERTable and reads or writes through that
            ''' table's column field. The cast fails if the row belongs to any other container type.
            ''' </summary>
            Public Class VERBANDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As VERBANDBERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' PKEY is assigned by InitRow when the row is created. Setting it here replaces
                ''' that value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VERBANDBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, VERBANDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, VERBANDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, VERBANDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only non-string column. It is typed Integer, and its column default
                ''' is 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, VERBANDBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](Of Integer)(CType(_container, VERBANDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, VERBANDBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, VERBANDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, VERBANDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, VERBANDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, VERBANDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, VERBANDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, VERBANDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, VERBANDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, VERBANDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, VERBANDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class VERBANDBERRowView
            Inherits ObroFen.Data.ModelRowView
            ''' <summary>
            ''' Each accessor casts _container to VERBANDBERView and goes through that view's
            ''' column. The cast fails if the row view sits in another view type, and the column is
            ''' Nothing if CreateColumns has not run. This property's display name is
            ''' "VERBANDBER_DESC", not its own name.
            ''' </summary>
            <ComponentModel.DisplayName("VERBANDBER_DESC")>
            Public Property VERBANDBER_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The display names of this property and the next two are the table column names
            ''' without the "VERBANDBER_" prefix.
            ''' </summary>
            <ComponentModel.DisplayName("VALUEFIC")>
            Public Property VERBANDBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEFICColumn, Value)
                End Set
            End Property
            <ComponentModel.DisplayName("VALUEQMODE")>
            Public Property VERBANDBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEQMODEColumn, Value)
                End Set
            End Property
            <ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property VERBANDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This property reads the VALUEDB column, yet its display name is "VERBANDBER", the
            ''' name of the table itself.
            ''' </summary>
            <ComponentModel.DisplayName("VERBANDBER")>
            Public Property VERBANDBER_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(CType(_container, VERBANDBERView).VERBANDBER_VALUEDBColumn, Value)
                End Set
            End Property
        End Class
    End Class
End Namespace
