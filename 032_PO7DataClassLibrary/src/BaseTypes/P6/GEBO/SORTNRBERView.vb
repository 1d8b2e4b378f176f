' Presents a configuration table (SORTNRBERTable, eight columns keyed by PKEY) through a ModelView
' that exposes five of its string columns under SORTNRBER_-prefixed names. The table creates its
' columns in its constructors, registers them in a fixed order, and sets each new row's primary
' key from the row identifier. CreateView on the table picks a view constructor from the runtime
' type of the parent row, so the view can stand alone or sit under a GEBO row or another SORTNRBER
' row. The view wraps each inner table row in a SORTNRBERRowView, whose properties read and write
' through the view's columns, which CreateColumns binds to the table's columns.
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.GEBO

    Partial Public Class SORTNRBERView
        Inherits ModelView

#Region " Columns "
        'Child Columns
        Protected _SORTNRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SORTNRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SORTNRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SORTNRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SORTNRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region ' Columns


#Region " Constructor "
        ''' <summary>
        ''' Top-level view directly over a table instance, which CreateView uses when no parent row
        ''' is given; every constructor passes the same view name "GEBO_SORTNRBER".
        ''' </summary>
        Public Sub New(ByVal mt As SORTNRBERTable)
            MyBase.New("GEBO_SORTNRBER", mt)
        End Sub

        ''' <summary>
        ''' Nests the view under a GEBO row view through the given relation; the next overload does
        ''' the same for a plain GEBO table row.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("GEBO_SORTNRBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("GEBO_SORTNRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' These two overloads accept a SORTNRBER row or row view as parent, so a SORTNRBER view
        ''' can be opened beneath a row of its own type through the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As SORTNRBERView.SORTNRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("GEBO_SORTNRBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SORTNRBERView.SORTNRBERTable.SORTNRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("GEBO_SORTNRBER", parentRow, relation)
        End Sub
#End Region ' Constructor


#Region " CreateColumns "

        ''' <summary>
        ''' Binds each view column to its source column in the table stored in _tables under
        ''' "SORTNRBER", then registers it in the view's Columns; the CType throws
        ''' InvalidCastException if that entry is not a SORTNRBERTable. The fields behind the
        ''' SORTNRBER_* properties stay Nothing until this runs. PKEY, REFPKEY and IDX get no view
        ''' column, so SORTNRBERRowView exposes no property for them.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            'Parent Columns
            Dim _ParentTable_SORTNRBERTable As PO7DataClassLibrary.BaseTypes.P6.GEBO.SORTNRBERView.SORTNRBERTable = CType(_tables.Value("SORTNRBER"), PO7DataClassLibrary.BaseTypes.P6.GEBO.SORTNRBERView.SORTNRBERTable)

            'Child Columns
            _SORTNRBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTNRBER_VALUE", _ParentTable_SORTNRBERTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_SORTNRBER_VALUEColumn)

            _SORTNRBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTNRBER_VALUEFIC", _ParentTable_SORTNRBERTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_SORTNRBER_VALUEFICColumn)

            _SORTNRBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTNRBER_VALUEQMODE", _ParentTable_SORTNRBERTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_SORTNRBER_VALUEQMODEColumn)

            _SORTNRBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTNRBER_VALUEINFOCONDPARAM", _ParentTable_SORTNRBERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_SORTNRBER_VALUEINFOCONDPARAMColumn)

            _SORTNRBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SORTNRBER_VALUEDB", _ParentTable_SORTNRBERTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_SORTNRBER_VALUEDBColumn)


        End Sub
#End Region  ' CreateColumns


#Region " Columns Properties "


#Region " Child Columns Properties "

        Public ReadOnly Property SORTNRBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SORTNRBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SORTNRBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SORTNRBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SORTNRBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SORTNRBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SORTNRBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SORTNRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SORTNRBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _SORTNRBER_VALUEDBColumn
            End Get
        End Property


#End Region ' Child Columns Properties


#End Region ' Columns Properties

        ''' <summary>
        ''' Receives a row of the underlying table; DirectCast throws InvalidCastException for any
        ''' other row type, so only SORTNRBERRow instances can be wrapped. The wrapper keeps this
        ''' view as its container, which the SORTNRBERRowView properties cast back to reach the view
        ''' columns.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New SORTNRBERRowView(Me, DirectCast(innerRow, PO7DataClassLibrary.BaseTypes.P6.GEBO.SORTNRBERView.SORTNRBERTable.SORTNRBERRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type produced by NewRow, not the table's SORTNRBERRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SORTNRBERRowView)
            End Get
        End Property
    End Class


    Partial Public Class SORTNRBERView


        ''' <summary>
        ''' Holds the rows themselves: PKEY flagged as primary key, REFPKEY and IDX, plus the five
        ''' VALUE* strings; the view above projects only the VALUE* columns.
        ''' </summary>
        Public Class SORTNRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            ' Columns
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
#End Region ' Columns


#Region " Constructor "

            ''' <summary>
            ''' Parameterless and protected, and used by Clone to build an empty copy with no parent
            ''' table; apart from the base call it takes the same steps as the public constructor
            ''' below.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SORTNRBER")
                ' Every column field must be assigned before AddColumns, which adds whatever the
                ' ReadOnly fields hold; calling it earlier would add Nothing entries.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With _
                    {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                ' IDX is the only Integer column and is constructed with 0 where the string
                ' columns get Nothing.
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' Columns Construction
                AddColumns()
                ' InitClass comes after AddColumns, so it runs with all eight columns already
                ' registered.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table as the child of a GEBO table; the column setup repeats the
            ''' protected constructor, so a column added to one must be added to the other as well.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
                MyBase.New("SORTNRBER", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With _
                    {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' Columns Construction
                AddColumns()

                InitClass()
            End Sub

#End Region ' Constructor


            ''' <summary>
            ''' The copy starts from the protected constructor, so it gets its own fresh column
            ''' objects and no parent table before InitClone completes it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SORTNRBERTable())
            End Function

            ''' <summary>
            ''' Registration order fixes the column positions in MyBase.Columns: PKEY first, then
            ''' REFPKEY, IDX and the five VALUE* columns.
            ''' </summary>
            Protected Sub AddColumns()

                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow, testing the four
            ''' known types in order; Nothing yields a top-level view over this table. For example,
            ''' a GEBORowView parent produces a view nested under that GEBO row through
            ''' parentRelation. A parent of any other type falls through to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New SORTNRBERView(Me)
                ElseIf TypeOf parentRow Is GEBOView.GEBORowView Then
                    Return New SORTNRBERView(DirectCast(parentRow, GEBOView.GEBORowView), parentRelation)
                ElseIf TypeOf parentRow Is GEBOView.GEBOTable.GEBORow Then
                    Return New SORTNRBERView(DirectCast(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
                ElseIf TypeOf parentRow Is SORTNRBERView.SORTNRBERRowView Then
                    ' A SORTNRBER row or row view as parent gives a view of this table nested
                    ' beneath one of its own rows.
                    Return New SORTNRBERView(DirectCast(parentRow, SORTNRBERView.SORTNRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SORTNRBERView.SORTNRBERTable.SORTNRBERRow Then
                    Return New SORTNRBERView(DirectCast(parentRow, SORTNRBERView.SORTNRBERTable.SORTNRBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so each row
            ''' created through NewRow carries a key without the caller supplying one; PKEY is the
            ''' only column here marked IsPKey. The row passed in is returned.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function ' InitRow

            ''' <summary>
            ''' A SORTNRBERRow built directly with New skips InitRow and so gets no key from this
            ''' path.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New SORTNRBERRow(Me))
            End Function ' NewRow

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SORTNRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as configuration data for code that checks TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Configuration
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties read and write the table columns; each accessor casts
            ''' _container to SORTNRBERTable, so a row held by any other container type throws
            ''' InvalidCastException on access.
            ''' </summary>
            Public Class SORTNRBERRow
                Inherits ObroFen.Data.ModelRow

#Region " Constructor "

                Public Sub New(ByVal table As SORTNRBERTable)
                    MyBase.New(table)
                End Sub

#End Region 'Constructor


#Region " Properties "

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SORTNRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SORTNRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SORTNRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SORTNRBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        ' IDX is read and written as Integer; every other property here is a
                        ' String.
                        Return [Get](Of Integer)(DirectCast(_container, SORTNRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, SORTNRBERTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SORTNRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SORTNRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SORTNRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SORTNRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SORTNRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SORTNRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SORTNRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SORTNRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SORTNRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, SORTNRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region ' Properties

            End Class ' SORTNRBERRow

        End Class ' SORTNRBERTable

        Partial Public Class SORTNRBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region " Properties "

            ' Parent Column Properties

            <System.ComponentModel.DisplayName("SORTNRBER_DESC")> _
            Public Property SORTNRBER_VALUE() As String
                Get
                    ' Reads through the containing view's column, which CreateColumns bound to the
                    ' table's VALUE column, rather than through the table column directly; CType
                    ' throws InvalidCastException if the container is not a SORTNRBERView.
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Return [Get](Of String)(_view.SORTNRBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Me.Set(Of String)(_view.SORTNRBER_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' DisplayName sets the label seen by components that read System.ComponentModel
            ''' metadata; for this property, SORTNRBER_VALUEQMODE and SORTNRBER_VALUEINFOCONDPARAM
            ''' the label is the table column name without the prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property SORTNRBER_VALUEFIC() As String
                Get
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Return [Get](Of String)(_view.SORTNRBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Me.Set(Of String)(_view.SORTNRBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property SORTNRBER_VALUEQMODE() As String
                Get
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Return [Get](Of String)(_view.SORTNRBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Me.Set(Of String)(_view.SORTNRBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property SORTNRBER_VALUEINFOCONDPARAM() As String
                Get
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Return [Get](Of String)(_view.SORTNRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Me.Set(Of String)(_view.SORTNRBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Here the label is "SORTNRBER", and SORTNRBER_VALUE above is labelled
            ''' "SORTNRBER_DESC", so these two labels do not follow the column names.
            ''' </summary>
            <System.ComponentModel.DisplayName("SORTNRBER")> _
            Public Property SORTNRBER_VALUEDB() As String
                Get
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Return [Get](Of String)(_view.SORTNRBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Dim _view As SORTNRBERView = CType(_container, SORTNRBERView)
                    Me.Set(Of String)(_view.SORTNRBER_VALUEDBColumn, value)
                End Set
            End Property

#End Region ' Properties

        End Class ' SORTNRBERRowView

    End Class ' SORTNRBERView

End Namespace
