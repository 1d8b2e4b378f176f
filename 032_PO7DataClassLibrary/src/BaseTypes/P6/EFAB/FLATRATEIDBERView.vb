' Wraps one child table of string-valued records in a model view, where each record has a key, a
' parent-key column, an integer index and five string values. The nested table declares the eight
' typed columns, and its rows read and write them through the owning table's column instances. The
' view wraps only the five value columns under prefixed names, and its row views reach the data
' through those view columns. CreateView chooses a view constructor from the runtime type of the
' parent row it is given. New rows get their primary key from their row identifier before they are
' returned.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace BaseTypes.P6.EFAB

    Partial Public Class FLATRATEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors Child"
        ''' <summary>
        ''' Builds a view straight over a table, with no parent row; CreateView takes this path when
        ''' it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As FLATRATEIDBERTable)

            MyBase.New("EFAB_FLATRATEIDBER", mt)

        End Sub
#End Region

#Region "Constructors top from Relation"
        ''' <summary>
        ''' The four relation constructors differ only in the parent type they accept: a row view or
        ''' a raw table row, of the EFAB type or of this same type. They all hand the same view
        ''' name, the parent and the relation to the base class.
        ''' </summary>
        Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As ModelRelation)

            MyBase.New("EFAB_FLATRATEIDBER", parentRow, relation)

        End Sub
        Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As ModelRelation)

            MyBase.New("EFAB_FLATRATEIDBER", parentRow, relation)

        End Sub
        ''' <summary>
        ''' The parent here is a row of this same type, so views of this kind can be nested under
        ''' their own rows through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As FLATRATEIDBERView.FLATRATEIDBERRowView, ByVal relation As ModelRelation)

            MyBase.New("EFAB_FLATRATEIDBER", parentRow, relation)

        End Sub
        Public Sub New(ByVal parentRow As FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow, ByVal relation As ModelRelation)

            MyBase.New("EFAB_FLATRATEIDBER", parentRow, relation)

        End Sub
#End Region

#Region "CreateColumns"
        ''' <summary>
        ''' Finds the backing table under the key "FLATRATEIDBER", the same name the table gives its
        ''' base constructor, so the two strings must stay in step. Only the five value columns are
        ''' mapped, so PKEY, REFPKEY and IDX cannot be reached through this view or its row views.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As FLATRATEIDBERTable = CType(_tables("FLATRATEIDBER"), FLATRATEIDBERTable)
            ' Each view column pairs a prefixed view name with the matching table column. The
            ' order of the Columns.Add calls sets the order of the view's columns.
            _FLATRATEIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("FLATRATEIDBER_VALUE", mt.VALUEColumn)

            Columns.Add(_FLATRATEIDBER_VALUEColumn)
            _FLATRATEIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("FLATRATEIDBER_VALUEFIC", mt.VALUEFICColumn)

            Columns.Add(_FLATRATEIDBER_VALUEFICColumn)
            _FLATRATEIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("FLATRATEIDBER_VALUEQMODE", mt.VALUEQMODEColumn)

            Columns.Add(_FLATRATEIDBER_VALUEQMODEColumn)
            _FLATRATEIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("FLATRATEIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)

            Columns.Add(_FLATRATEIDBER_VALUEINFOCONDPARAMColumn)
            _FLATRATEIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("FLATRATEIDBER_VALUEDB", mt.VALUEDBColumn)

            Columns.Add(_FLATRATEIDBER_VALUEDBColumn)

        End Sub
#End Region

#Region "Column access properties"
        Public ReadOnly Property FLATRATEIDBER_VALUEColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _FLATRATEIDBER_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' These backing fields are assigned only in CreateColumns, so each property returns
        ''' Nothing until that override has run.
        ''' </summary>
        Protected _FLATRATEIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)

        Public ReadOnly Property FLATRATEIDBER_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _FLATRATEIDBER_VALUEFICColumn
            End Get
        End Property
        Protected _FLATRATEIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)

        Public ReadOnly Property FLATRATEIDBER_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _FLATRATEIDBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _FLATRATEIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)

        Public ReadOnly Property FLATRATEIDBER_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _FLATRATEIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _FLATRATEIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)

        Public ReadOnly Property FLATRATEIDBER_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
            Get
                Return _FLATRATEIDBER_VALUEDBColumn
            End Get
        End Property
        Protected _FLATRATEIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

#End Region

#Region "View Rows"
        ''' <summary>
        ''' Wraps a raw table row in a typed row view. CType throws InvalidCastException if the
        ''' inner row is not a FLATRATEIDBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FLATRATEIDBERRowView(Me, CType(innerRow, FLATRATEIDBERTable.FLATRATEIDBERRow))

        End Function

        ''' <summary>
        ''' Reports the same type that NewRow constructs, so code that checks RowType matches the
        ''' objects it actually gets.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FLATRATEIDBERRowView)
            End Get
        End Property

#End Region

#Region "View Table"
        Partial Public Class FLATRATEIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Columns"
            ''' <summary>
            ''' Flagged as the primary key. InitRow fills the table's PrimaryKeyColumn with the row
            ''' identifier whenever a new row is made.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The only non-string column; it is built with 0 where the string columns are built
            ''' with Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "Constructors child table"
            ''' <summary>
            ''' Protected, so within this file it is reached only from Clone. Both constructors
            ''' register the columns before they call InitClass.
            ''' </summary>
            Protected Sub New()

                MyBase.New("FLATRATEIDBER")
                AddColumns()
                InitClass()

            End Sub
#End Region

#Region "Constructors top table derived from parent"
            ''' <summary>
            ''' Builds the table under a parent table; CreateView and the row properties below work
            ''' the same way for both kinds of table.
            ''' </summary>
            Public Sub New(ByVal parentTable As EFABView.EFABTable)

                MyBase.New("FLATRATEIDBER", parentTable)
                AddColumns()
                InitClass()

            End Sub
#End Region

#Region "Clone"
            ''' <summary>
            ''' Makes a fresh instance through the protected constructor, so the copy gets its own
            ''' column objects and no parent table, and then InitClone fills it in.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FLATRATEIDBERTable())

            End Function
#End Region

#Region "AddColumns"
            ''' <summary>
            ''' Adds the field instances declared above, in this order: key, parent key, index, then
            ''' the five value columns. The row properties and the view's mapping both rely on these
            ''' same instances.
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
#End Region

#Region "CreateView"
            ''' <summary>
            ''' A missing parent row gives a view over this table alone. Otherwise the runtime type
            ''' of the parent picks a relation constructor, and row views and raw rows are accepted
            ''' for both the EFAB parent and this same type. Any other parent type falls back to the
            ''' base implementation. For example, passing an EFABRowView reaches the second branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FLATRATEIDBERView(Me)


                ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
                    Return New FLATRATEIDBERView(CType(parentRow, EFABView.EFABRowView), parentRelation)

                ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
                    Return New FLATRATEIDBERView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)

                ElseIf TypeOf parentRow Is FLATRATEIDBERView.FLATRATEIDBERRowView Then
                    Return New FLATRATEIDBERView(CType(parentRow, FLATRATEIDBERView.FLATRATEIDBERRowView), parentRelation)

                ElseIf TypeOf parentRow Is FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow Then
                    Return New FLATRATEIDBERView(CType(parentRow, FLATRATEIDBERView.FLATRATEIDBERTable.FLATRATEIDBERRow), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)

                End If

            End Function
#End Region

#Region "InitRow"
            ''' <summary>
            ''' Only the primary key gets a value: a new row's key equals its RowIdentifier. All the
            ''' other columns stay as the row was created.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'sets default values
                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Every row created here is bound to this table and passed through InitRow, so it
            ''' comes back with its key already set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FLATRATEIDBERRow(Me))
            End Function

#End Region

#Region "Row Type"
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FLATRATEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports itself as a child table, whichever constructor was used.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable

                End Get
            End Property

#End Region

#Region "Row Access Members"
            Partial Public Class FLATRATEIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The base class keeps the table as _container, and every property below casts it
                ''' back to FLATRATEIDBERTable.
                ''' </summary>
                Public Sub New(ByVal table As FLATRATEIDBERTable)
                    MyBase.New(table)

                End Sub

#Region "Model Columns"
                ''' <summary>
                ''' Each accessor reads or writes through the owning table's column instance, so a
                ''' row works only while its container is a FLATRATEIDBERTable.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FLATRATEIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FLATRATEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The value is typed Integer, unlike the string accessors around it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(_container, FLATRATEIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs the view property FLATRATEIDBER_VALUE through the mapping made in
                ''' CreateColumns.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FLATRATEIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FLATRATEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FLATRATEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FLATRATEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Backs FLATRATEIDBER_VALUEDB, the last of the five columns the view maps.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, FLATRATEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(_container, FLATRATEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

#Region "Foreign Key Relations"

#End Region

#Region "Referenced By Foreign Key Relations"

#End Region

            End Class
            ' class FLATRATEIDBERRow
#End Region

        End Class
        ' class FLATRATEIDBERTable

#End Region

#Region "View Row Access members"
        Partial Public Class FLATRATEIDBERRowView

            Inherits ModelRowView

            ''' <summary>
            ''' The display name here is "FLATRATEIDBER_DESC" rather than the column name. The last
            ''' property uses "FLATRATEIDBER", and the three in between use their column suffix.
            ''' </summary>
            <Global.System.ComponentModel.DisplayNameAttribute("FLATRATEIDBER_DESC")> _
            Public Property FLATRATEIDBER_VALUE() As String
                Get
                    ' Reads through the view column, which CreateColumns maps to the table's VALUE
                    ' column, so this property and FLATRATEIDBERRow.VALUE reach the same stored
                    ' value.
                    Return Me.Get(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayNameAttribute("VALUEFIC")> _
            Public Property FLATRATEIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayNameAttribute("VALUEQMODE")> _
            Public Property FLATRATEIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayNameAttribute("VALUEINFOCONDPARAM")> _
            Public Property FLATRATEIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Maps to the table's VALUEDB column. Its display name matches the table name, not the
            ''' column suffix.
            ''' </summary>
            <Global.System.ComponentModel.DisplayNameAttribute("FLATRATEIDBER")> _
            Public Property FLATRATEIDBER_VALUEDB() As String
                Get
                    ' As with the other row-view accessors, the cast requires this row view's
                    ' container to be a FLATRATEIDBERView.
                    Return Me.Get(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FLATRATEIDBERView).FLATRATEIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
    ' class FLATRATEIDBERView

End Namespace
