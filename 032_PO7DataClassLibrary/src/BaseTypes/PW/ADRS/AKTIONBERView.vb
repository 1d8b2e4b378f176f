' Builds a model view over a child table named "AKTIONBER" that hangs under a P5ADRS parent,
' registered under the name "P5ADRS_AKTIONBER". The nested table defines eight columns: a primary
' key, a reference key, an integer index and five string values. Each new row's key is filled from
' its row identifier. CreateView on the table picks a view constructor from the runtime type of
' the parent row it is given. CreateColumns then maps five of the table's string columns into
' prefixed view columns, and the row view's properties read and write through those. The view's
' column fields stay Nothing until CreateColumns has run against a "AKTIONBER" table in _tables.
Option Strict Off
Option Explicit On

Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.ADRS

    Partial Public Class AKTIONBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds an unparented view straight over a table; CreateView takes this path when it gets
        ''' no parent row. Every constructor passes the same name, "P5ADRS_AKTIONBER", to the base.
        ''' </summary>
        Public Sub New(ByVal mt As AKTIONBERTable)
            MyBase.New("P5ADRS_AKTIONBER", mt)
        End Sub
        ''' <summary>
        ''' Binds the view to a P5ADRS row view through the given relation; CreateView routes here
        ''' when the parent row is a P5ADRSRowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_AKTIONBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as above, but for a raw P5ADRS table row rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_AKTIONBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Lets an AKTIONBER row view act as parent, so the view can follow a relation from this
        ''' table back onto itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTIONBERView.AKTIONBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_AKTIONBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Raw-row counterpart of the self-parent constructor above.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTIONBERView.AKTIONBERTable.AKTIONBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5ADRS_AKTIONBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the "AKTIONBER" entry in _tables and wraps five of its string columns as view
        ''' columns under an "AKTIONBER_" prefix. PKEY, REFPKEY and IDX are left out, so the view
        ''' exposes only the value columns. DirectCast throws if that entry is not an
        ''' AKTIONBERTable.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim d As AKTIONBERTable = DirectCast(Me._tables.Value("AKTIONBER"), AKTIONBERTable)

            _AKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUE", d.VALUEColumn)
            Me.Columns.Add(_AKTIONBER_VALUEColumn)

            _AKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEFIC", d.VALUEFICColumn)
            Me.Columns.Add(_AKTIONBER_VALUEFICColumn)

            _AKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEQMODE", d.VALUEQMODEColumn)
            Me.Columns.Add(_AKTIONBER_VALUEQMODEColumn)

            _AKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_AKTIONBER_VALUEINFOCONDPARAMColumn)

            _AKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("AKTIONBER_VALUEDB", d.VALUEDBColumn)
            Me.Columns.Add(_AKTIONBER_VALUEDBColumn)

        End Sub


        ''' <summary>
        ''' These fields are Nothing until CreateColumns assigns them, so the read-only properties
        ''' below and every AKTIONBERRowView accessor rely on that having run first.
        ''' </summary>
        Protected _AKTIONBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _AKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)

        Public ReadOnly Property AKTIONBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property AKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _AKTIONBER_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps each inner table row in a row view tied to this view. DirectCast throws if the
        ''' inner row is not an AKTIONBERRow, for example a row from another table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTIONBERView.AKTIONBERRowView(Me, DirectCast(innerRow, AKTIONBERView.AKTIONBERTable.AKTIONBERRow))
        End Function


        ''' <summary>
        ''' Reports the row-view type, which matches what NewRow above produces, not the table's own
        ''' row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTIONBERView.AKTIONBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table definition: holds the column objects and creates typed rows. It also chooses which
        ''' view type to build for a given parent.
        ''' </summary>
        Public Class AKTIONBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone to make an unparented copy. AddColumns runs before InitClass, so the
            ''' column list is complete by the time InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTIONBER")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Links the table to its P5ADRS parent table. Otherwise it sets up columns in the same
            ''' order as the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As PO7DataClassLibrary.BaseTypes.PW.ADRS.P5ADRSView.P5ADRSTable)
                MyBase.New("AKTIONBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Makes a fresh, parentless table and copies only the Expressions and
            ''' ExtendedProperties into it. No rows are copied, and the parent table link is not
            ''' carried over because the parameterless constructor is used.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim d As ObroFen.Data.ModelTable = New AKTIONBERView.AKTIONBERTable()
                MyBase.Expressions.CopyTo(d.Expressions)
                MyBase.ExtendedProperties.CopyTo(DirectCast(d, ObroFen.Data.ModelRowContainer).ExtendedProperties)
                Return d
            End Function

            ''' <summary>
            ''' The ReadOnly column fields are initialized after MyBase.New and before this call
            ''' runs, so none of them is Nothing here. The Add order fixes the column order: key,
            ''' reference key, index, then the five values.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Dispatches on the runtime type of parentRow. Nothing gives an unparented view. Each
            ''' of the four known row types, two from P5ADRS and two from this table, gets its
            ''' matching constructor together with parentRelation. Any other type falls through to
            ''' the base implementation. Each TypeOf test names a different class, so the branches
            ''' do not overlap.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New AKTIONBERView(Me)

                ElseIf (TypeOf parentRow Is P5ADRSView.P5ADRSRowView) Then
                    Return New AKTIONBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)

                ElseIf (TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
                    Return New AKTIONBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)

                ElseIf (TypeOf parentRow Is AKTIONBERRowView) Then
                    Return New AKTIONBERView(CType(parentRow, AKTIONBERRowView), parentRelation)

                ElseIf (TypeOf parentRow Is AKTIONBERTable.AKTIONBERRow) Then
                    Return New AKTIONBERView(CType(parentRow, AKTIONBERTable.AKTIONBERRow), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Sets the row's primary-key column to its RowIdentifier, so every row made by NewRow
            ''' starts with a key. PKEYColumn is the one flagged IsPKey below.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row and passes it through InitRow before returning it, so callers
            ''' never see a row without a key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New AKTIONBERTable.AKTIONBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTIONBERTable.AKTIONBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Marks this table as an enumeration table for code that branches on
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.EnumerationTable
                End Get
            End Property


            ''' <summary>
            ''' Column objects are per-instance ReadOnly fields, and the row accessors reach them
            ''' through the owning table. IDX is the only non-string column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' Typed row. Every accessor casts _container to AKTIONBERTable to find its column, so
            ''' the row must belong to such a table or the cast throws.
            ''' </summary>
            Public Class AKTIONBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTIONBERView.AKTIONBERTable)
                    MyBase.New(table)
                End Sub


                ''' <summary>
                ''' Holds the value InitRow copied from the row identifier when the row was created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed access to the REFPKEY column; it is a plain string here, and nothing in
                ''' this class fills it in.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer-typed access to IDX, read and written through the generic Get/Set with
                ''' Integer.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, AKTIONBERView.AKTIONBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, AKTIONBERView.AKTIONBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTIONBERView.AKTIONBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class


        Partial Public Class AKTIONBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each row-view property casts _container to AKTIONBERView and uses that view's mapped
            ''' column. The display name differs from the property name here: AKTIONBER_VALUE is
            ''' shown as "AKTIONBER_DESC".
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AKTIONBER_DESC")> _
            Public Property AKTIONBER_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name drops the "AKTIONBER_" prefix and shows the plain column name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property AKTIONBER_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property AKTIONBER_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read and written through the view column that maps the table's VALUEINFOCONDPARAM
            ''' column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property AKTIONBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name is just "AKTIONBER", so this value column is the one shown under
            ''' the table's own name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AKTIONBER")> _
            Public Property AKTIONBER_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTIONBERView).AKTIONBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class


    End Class

End Namespace
