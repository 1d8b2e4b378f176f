' Defines a typed table named SEKTIONBER and a view that projects it into display columns.
' SEKTIONBERTable holds eight columns keyed by PKEY and can sit under a K000Table parent.
' SEKTIONBERRow reads and writes those cells by casting its container back to SEKTIONBERTable. The
' table's CreateView builds a SEKTIONBERView either standalone or under a parent row and relation.
' That view creates five SEKTIONBER_-prefixed columns, each wrapping one table value column, and
' leaves PKEY, REFPKEY and IDX out. Inner rows reach callers as SEKTIONBERRowView objects, whose
' properties go through those view columns and carry DisplayName labels for UI binding.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.data
Imports ObroFen.data.generic
Imports ObroFen.data.Specialized

Namespace BaseTypes.P6.K000
    Partial Public Class SEKTIONBERView
        Inherits ObroFen.data.Specialized.ModelView

        ''' <summary>
        ''' View-side columns, one per value column of SEKTIONBERTable. They stay Nothing until
        ''' CreateColumns assigns them, so the read-only column properties and every
        ''' SEKTIONBERRowView accessor depend on that call having run.
        ''' </summary>
        Protected _SEKTIONBER_VALUEColumn As ObroFen.data.generic.ModelColumn(Of String, String)
        Protected _SEKTIONBER_VALUEFICColumn As ObroFen.data.generic.ModelColumn(Of String, String)
        Protected _SEKTIONBER_VALUEQMODEColumn As ObroFen.data.generic.ModelColumn(Of String, String)
        Protected _SEKTIONBER_VALUEINFOCONDPARAMColumn As ObroFen.data.generic.ModelColumn(Of String, String)
        Protected _SEKTIONBER_VALUEDBColumn As ObroFen.data.generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view rooted directly on a table; CreateView takes this path when it gets no
        ''' parent row. Every constructor passes the same name, K000_SEKTIONBER, to the base view.
        ''' </summary>
        Public Sub New(ByVal mt As SEKTIONBERTable)
            MyBase.New("K000_SEKTIONBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view under a K000 row view through the given relation. The four
        ''' parent-row overloads differ only in the parent's type and match CreateView's four type
        ''' tests one to one.
        ''' </summary>
        Public Sub New(ByVal parentRow As K000View.K000RowView, ByVal relation As ObroFen.data.ModelRelation)
            MyBase.New("K000_SEKTIONBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K000View.K000Table.K000Row, ByVal relation As ObroFen.data.ModelRelation)
            MyBase.New("K000_SEKTIONBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SEKTIONBERRowView, ByVal relation As ObroFen.data.ModelRelation)
            MyBase.New("K000_SEKTIONBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SEKTIONBERTable.SEKTIONBERRow, ByVal relation As ObroFen.data.ModelRelation)
            MyBase.New("K000_SEKTIONBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the table registered under SEKTIONBER in the inherited _tables map, and CType
        ''' throws if that entry is another table type. Each view column takes the SEKTIONBER_
        ''' prefix, so the table column VALUE is seen as SEKTIONBER_VALUE, while PKEY, REFPKEY and
        ''' IDX are not projected.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim ct As SEKTIONBERTable = CType(_tables("SEKTIONBER"), SEKTIONBERTable)
            _SEKTIONBER_VALUEColumn = New ObroFen.data.generic.ModelColumn(Of String, String)("SEKTIONBER_VALUE", ct.VALUEColumn)
            ' The order of the Add calls fixes the order of the view's Columns collection,
            ' matching the order of the value columns in the table.
            Me.Columns.Add(_SEKTIONBER_VALUEColumn)
            _SEKTIONBER_VALUEFICColumn = New ObroFen.data.generic.ModelColumn(Of String, String)("SEKTIONBER_VALUEFIC", ct.VALUEFICColumn)
            Me.Columns.Add(_SEKTIONBER_VALUEFICColumn)
            _SEKTIONBER_VALUEQMODEColumn = New ObroFen.data.generic.ModelColumn(Of String, String)("SEKTIONBER_VALUEQMODE", ct.VALUEQMODEColumn)
            Me.Columns.Add(_SEKTIONBER_VALUEQMODEColumn)
            _SEKTIONBER_VALUEINFOCONDPARAMColumn = New ObroFen.data.generic.ModelColumn(Of String, String)("SEKTIONBER_VALUEINFOCONDPARAM", ct.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_SEKTIONBER_VALUEINFOCONDPARAMColumn)
            _SEKTIONBER_VALUEDBColumn = New ObroFen.data.generic.ModelColumn(Of String, String)("SEKTIONBER_VALUEDB", ct.VALUEDBColumn)
            Me.Columns.Add(_SEKTIONBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns the field assigned in CreateColumns, or Nothing if read before that method has
        ''' run.
        ''' </summary>
        Public ReadOnly Property SEKTIONBER_VALUEColumn() As ObroFen.data.generic.ModelColumn(Of String, String)
            Get
                Return _SEKTIONBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SEKTIONBER_VALUEFICColumn() As ObroFen.data.generic.ModelColumn(Of String, String)
            Get
                Return _SEKTIONBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SEKTIONBER_VALUEQMODEColumn() As ObroFen.data.generic.ModelColumn(Of String, String)
            Get
                Return _SEKTIONBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SEKTIONBER_VALUEINFOCONDPARAMColumn() As ObroFen.data.generic.ModelColumn(Of String, String)
            Get
                Return _SEKTIONBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SEKTIONBER_VALUEDBColumn() As ObroFen.data.generic.ModelColumn(Of String, String)
            Get
                Return _SEKTIONBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row the base view supplies in a SEKTIONBERRowView bound to this view.
        ''' The cast requires the inner row to be a SEKTIONBERRow and throws InvalidCastException
        ''' for any other row type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.data.ModelRowBase) As ObroFen.data.ModelRowBase
            Return New SEKTIONBERRowView(Me, CType(innerRow, SEKTIONBERTable.SEKTIONBERRow))
        End Function

        ''' <summary>
        ''' Reports the same wrapper type that NewRow produces, so code that inspects RowType sees
        ''' what NewRow actually returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(SEKTIONBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the stored columns: a string key PKEY, a string REFPKEY, an integer IDX and five
        ''' string value columns that the view wraps.
        ''' </summary>
        Public Class SEKTIONBERTable
            Inherits ObroFen.data.Specialized.ModelTable

            ''' <summary>
            ''' Assigned only in the constructors because the fields are ReadOnly; row properties
            ''' and the view's CreateColumns reach columns through these fields rather than by name.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.data.generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.data.generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.data.generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.data.generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.data.generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.data.generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.data.generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.data.generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless form used by Clone; it gives the base only the table name, so no
            ''' parent table is passed in. The columns must exist before AddColumns, which would
            ''' otherwise add Nothing, and InitClass runs last with the full column set in place.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SEKTIONBER")
                PKEYColumn = New ObroFen.data.generic.ModelColumn(Of String)("PKEY")
                ' PKEY is the only column flagged as primary key here; InitRow writes the key of
                ' each new row through the inherited PrimaryKeyColumn.
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ObroFen.data.generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.data.generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for a table under a K000Table parent. It repeats the column setup of the
            ''' parameterless form, so a column added to one must also be added to the other and to
            ''' AddColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As K000View.K000Table)
                MyBase.New("SEKTIONBER", parentTable)
                PKEYColumn = New ObroFen.data.generic.ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True

                REFPKEYColumn = New ObroFen.data.generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.data.generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.data.generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty table through the parameterless constructor and hands it to the
            ''' inherited InitClone, whose result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.data.ModelTable
                Return InitClone(New SEKTIONBERTable)
            End Function

            ''' <summary>
            ''' Registers all eight columns in a fixed order: PKEY, REFPKEY, IDX, then the five
            ''' value columns.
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
            ''' Picks a view constructor by the runtime type of parentRow. Nothing gives a view over
            ''' this table, and each of the four recognised parent types gives a child view through
            ''' parentRelation. For example, a K000Row parent yields SEKTIONBERView(K000Row,
            ''' parentRelation), and any other row type falls through to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.data.ModelRelation, ByVal parentRow As ObroFen.data.ModelRowBase) As ObroFen.data.ModelView
                If parentRow Is Nothing Then
                    Return New SEKTIONBERView(Me)
                ElseIf TypeOf parentRow Is K000View.K000RowView Then
                    Return New SEKTIONBERView(CType(parentRow, K000View.K000RowView), parentRelation)
                ElseIf TypeOf parentRow Is K000View.K000Table.K000Row Then
                    Return New SEKTIONBERView(CType(parentRow, K000View.K000Table.K000Row), parentRelation)
                ElseIf TypeOf parentRow Is SEKTIONBERRowView Then
                    Return New SEKTIONBERView(CType(parentRow, SEKTIONBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SEKTIONBERRow Then
                    Return New SEKTIONBERView(CType(parentRow, SEKTIONBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so a new row carries a
            ''' key value from the moment it is created.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.data.ModelRow) As ObroFen.data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.data.ModelRowBase
                ' InitRow runs before the row is returned, so callers never receive a fresh
                ' SEKTIONBERRow without its key already set.
                Return InitRow(New SEKTIONBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(SEKTIONBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as a plain data table for code that branches on enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DataTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row whose properties read and write cells by casting the owning container to
            ''' SEKTIONBERTable. Using these properties on a row whose container is another table
            ''' type throws on that cast.
            ''' </summary>
            Public Class SEKTIONBERRow
                Inherits ObroFen.data.ModelRow

                Public Sub New(ByVal table As SEKTIONBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY by hand replaces the key value InitRow wrote when the row was
                ''' created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SEKTIONBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SEKTIONBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the one integer column, so its value goes through the inherited Get and
                ''' Set as an Integer rather than a String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(Me._container, SEKTIONBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SEKTIONBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SEKTIONBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SEKTIONBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(Me._container, SEKTIONBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, SEKTIONBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class ' SEKTIONBERRow
        End Class ' SEKTIONBERTable

        Partial Public Class SEKTIONBERRowView
            Inherits ObroFen.data.ModelRowView

            ''' <summary>
            ''' Row view accessors go through the view's SEKTIONBER_ columns, reached by casting
            ''' _container to SEKTIONBERView, so they work only after that view's CreateColumns has
            ''' run. The DisplayName label is what component-model consumers such as grids show;
            ''' this property is labelled SEKTIONBER_DESC rather than its own name.
            ''' </summary>
            <DisplayName("SEKTIONBER_DESC")>
            Public Property SEKTIONBER_VALUE() As String
                Get
                    Return Me.Get(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep labels equal to their table column
            ''' names, without the SEKTIONBER_ prefix the properties carry.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property SEKTIONBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property SEKTIONBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property SEKTIONBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB column is labelled with the bare name SEKTIONBER, unlike the other
            ''' accessors, whose labels echo a column name.
            ''' </summary>
            <DisplayName("SEKTIONBER")>
            Public Property SEKTIONBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class ' SEKTIONBERRowView

    End Class ' ___View

End Namespace
