' Declares a view over a table of string values, where each row carries nine value fields plus
' key, parent-key and index columns. WIDGETIDTable owns the underlying columns and a GUID row
' identifier, and it links each row to child rows of WIDGETID_VALUEST01 through a relation keyed
' on that identifier. WIDGETIDView maps nine of those table columns to view columns prefixed
' "WIDGETID_" and wraps every table row in a WIDGETIDRowView. The table's CreateView chooses which
' view constructor to use from the runtime type of the parent row. Typed row and row-view
' properties read and write values through the column objects held by their containers.
Namespace BaseTypes.PO.DASB
''' <summary>
''' View over a WIDGETIDTable, always registered under the fixed name "DASBST01_WIDGETID". Columns
''' are created by CreateColumns, and rows are wrapped by NewRow.
''' </summary>
Public Class WIDGETIDView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Builds a top-level view over a table instance. CreateView uses this constructor when no
    ''' parent row is given.
    ''' </summary>
    Sub New(ByVal mt As WIDGETIDTable)
        MyBase.New("DASBST01_WIDGETID", mt)
    End Sub

    ''' <summary>
    ''' This constructor and the three below build a view scoped to a parent row through the given
    ''' relation. The parent can be either a row view or a raw row, of either DASBST01 or WIDGETID
    ''' itself, so WIDGETID rows can nest under WIDGETID rows.
    ''' </summary>
    Sub New(ByVal parentRow As DASBST01View.DASBST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DASBST01_WIDGETID", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As DASBST01View.DASBST01Table.DASBST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DASBST01_WIDGETID", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As WIDGETIDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DASBST01_WIDGETID", parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As WIDGETIDTable.WIDGETIDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DASBST01_WIDGETID", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Adds exactly nine view columns, one for each VALUE-family column of the table. PKEY,
    ''' REFPKEY, IDX and the row identifier get no view column, so they cannot be reached through
    ''' WIDGETIDRowView.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Looks up the backing table by its name "WIDGETID" among the tables available to the
        ' view. The DirectCast fails with InvalidCastException if that entry is not a
        ' WIDGETIDTable.
        Dim tableWIDGETID As WIDGETIDTable = DirectCast(_tables.Value("WIDGETID"), WIDGETIDTable)
        ' Each view column pairs a new "WIDGETID_"-prefixed name with the matching table column.
        ' Every backing field is assigned before its column is added, so the public accessors and
        ' the Columns collection return the same objects.
        Me._WIDGETID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUE", tableWIDGETID.VALUEColumn)
        Me.Columns.Add(Me._WIDGETID_VALUEColumn)
        Me._WIDGETID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUEFIC", tableWIDGETID.VALUEFICColumn)
        Me.Columns.Add(Me._WIDGETID_VALUEFICColumn)
        Me._WIDGETID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUEQMODE", tableWIDGETID.VALUEQMODEColumn)
        Me.Columns.Add(Me._WIDGETID_VALUEQMODEColumn)
        Me._WIDGETID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUEINFOCONDPARAM", tableWIDGETID.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._WIDGETID_VALUEINFOCONDPARAMColumn)
        Me._WIDGETID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUEDB", tableWIDGETID.VALUEDBColumn)
        Me.Columns.Add(Me._WIDGETID_VALUEDBColumn)
        Me._WIDGETID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUE1", tableWIDGETID.VALUE1Column)
        Me.Columns.Add(Me._WIDGETID_VALUE1Column)
        Me._WIDGETID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUE2", tableWIDGETID.VALUE2Column)
        Me.Columns.Add(Me._WIDGETID_VALUE2Column)
        Me._WIDGETID_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUE3", tableWIDGETID.VALUE3Column)
        Me.Columns.Add(Me._WIDGETID_VALUE3Column)
        Me._WIDGETID_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WIDGETID_VALUE4", tableWIDGETID.VALUE4Column)
        Me.Columns.Add(Me._WIDGETID_VALUE4Column)
    End Sub

#Region " Column access "

    ''' <summary>
    ''' The backing fields in this region are assigned only in CreateColumns, so each accessor
    ''' returns Nothing until that method has run. Derived classes can reach the fields directly
    ''' because they are Protected.
    ''' </summary>
    Protected _WIDGETID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUEColumn
        End Get
    End Property

    Protected _WIDGETID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUEFICColumn
        End Get
    End Property

    Protected _WIDGETID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUEQMODEColumn
        End Get
    End Property

    Protected _WIDGETID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Protected _WIDGETID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUEDBColumn
        End Get
    End Property

    Protected _WIDGETID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUE1Column
        End Get
    End Property

    Protected _WIDGETID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUE2Column
        End Get
    End Property

    Protected _WIDGETID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUE3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUE3Column
        End Get
    End Property

    Protected _WIDGETID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Public ReadOnly Property WIDGETID_VALUE4Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return Me._WIDGETID_VALUE4Column
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Wraps a table row in the typed row view. The inner row must be a WIDGETIDTable.WIDGETIDRow,
    ''' otherwise DirectCast throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New WIDGETIDRowView(Me, DirectCast(innerRow, WIDGETIDTable.WIDGETIDRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates. Keep the two in step if the row view class
    ''' changes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(WIDGETIDRowView)
        End Get
    End Property

    ''' <summary>
    ''' Table holding the stored columns, nested in the view class. The view's CreateColumns binds
    ''' to this table's public column fields.
    ''' </summary>
    Public Class WIDGETIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column here flagged IsPKey. InitRow fills it from the row identifier.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        ''' <summary>
        ''' IDX is the only non-string column, so its row property is typed Integer.
        ''' </summary>
        Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")
        Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2")
        Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3")
        Public ReadOnly VALUE4Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4")

        ''' <summary>
        ''' This parameterless constructor adds the columns and runs InitClass. Unlike the
        ''' parent-table constructor, it builds no child table and no relation. Clone uses it.
        ''' </summary>
        Protected Sub New()
            MyBase.New("WIDGETID")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds the table under a DASBST01 parent table. The steps run in order: columns, then
        ''' child tables, then the relation, then InitClass.
        ''' </summary>
        Sub New(ByVal parentTable As DASBST01View.DASBST01Table)
            MyBase.New("WIDGETID", parentTable)
            Me.AddColumns()
            ' The child table must exist before the relation below, because CreateRelation looks
            ' up a column of "WIDGETID_VALUEST01" by table name.
            Me.CreateChildTables()
            Dim oRelation As ObroFen.Data.ModelRelation

            ' Links this table's "¤RowIdentifier" to the child's "¤ParentRowIdentifier". Child
            ' rows therefore point back to a parent row through the parent's GUID, not through
            ' PKEY.
            oRelation = Me.CreateRelation("WIDGETID_WIDGETID_VALUEST01", Me.Columns.Column("¤RowIdentifier"), Me.Column("WIDGETID_VALUEST01", "¤ParentRowIdentifier"), True)
            ' Stores a fixed identifier string on the relation under "KEY". Keep this literal
            ' unchanged if the relation is rebuilt.
            oRelation.ExtendedProperties("KEY") = "c27286a9c05549628451c778c3007c61"
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Produces a copy through the parameterless constructor, so the new instance starts with
        ''' columns only. Any further state comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New WIDGETIDTable)
        End Function

        ''' <summary>
        ''' Adds every column in a fixed order, ending with the GUID row identifier. Both
        ''' constructors call this before anything that looks up columns by name.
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
            Me.Columns.Add(Me.VALUE1Column)
            ' VALUE1 through VALUE4 each get a "ColFunction" extended property, set right after
            ' the column is added. The other columns get none.
            Me.VALUE1Column.ExtendedProperties("ColFunction") = "WIDGID"
            Me.Columns.Add(Me.VALUE2Column)
            Me.VALUE2Column.ExtendedProperties("ColFunction") = "WIDGCONF"
            Me.Columns.Add(Me.VALUE3Column)
            Me.VALUE3Column.ExtendedProperties("ColFunction") = "WIDGFILT"
            Me.Columns.Add(Me.VALUE4Column)
            Me.VALUE4Column.ExtendedProperties("ColFunction") = "WIDGFILTCNTX"
            ' Adds the per-row GUID column that the relation and InitRow rely on.
            Me.Columns.Add(New ObroFen.Data.GuidColumn("¤RowIdentifier"))
            ' Looks the column up again by table name "WIDGETID" and column name to flag it as a
            ' GUID column. This lookup only works after the Add on the line above.
            Me.Column("WIDGETID", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        End Sub

        ''' <summary>
        ''' The child table is created with this table as its parent, and the local variable is not
        ''' used afterwards. Derived classes can override this method to build different children.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim tableWIDGETID_VALUEST01_1 As New WIDGETID_VALUEST01View.WIDGETID_VALUEST01Table(Me)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. Each DirectCast follows
        ''' its own TypeOf test, so none of them can throw.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, a top-level view over this table is returned. For example,
            ' CreateView(rel, Nothing) yields New WIDGETIDView(Me) and ignores rel.
            If (parentRow Is Nothing) Then
                Return New WIDGETIDView(Me)
            Else
                ' The four checks run in order, and the first type that matches returns. A
                ' DASBST01 row view therefore never reaches the later checks.
                If TypeOf parentRow Is DASBST01View.DASBST01RowView Then
                    Return New WIDGETIDView(DirectCast(parentRow, DASBST01View.DASBST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is DASBST01View.DASBST01Table.DASBST01Row Then
                    Return New WIDGETIDView(DirectCast(parentRow, DASBST01View.DASBST01Table.DASBST01Row), parentRelation)
                End If
                If TypeOf parentRow Is WIDGETIDRowView Then
                    Return New WIDGETIDView(DirectCast(parentRow, WIDGETIDRowView), parentRelation)
                End If
                If TypeOf parentRow Is WIDGETIDTable.WIDGETIDRow Then
                    Return New WIDGETIDView(DirectCast(parentRow, WIDGETIDTable.WIDGETIDRow), parentRelation)
                End If
                ' A parent row of any other type is handed to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Sets a new row's primary key to its own row identifier. Each new row therefore gets a
        ''' PKEY equal to its GUID value.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new row passes through InitRow, so PKEY is filled before the row is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New WIDGETIDTable.WIDGETIDRow(Me))
        End Function

        ''' <summary>
        ''' Matches the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(WIDGETIDTable.WIDGETIDRow)
            End Get
        End Property

        ''' <summary>
        ''' The table reports its kind as View rather than as a plain table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.View
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties read and write through the columns of its owning
        ''' WIDGETIDTable.
        ''' </summary>
        Public Class WIDGETIDRow
            Inherits ObroFen.Data.ModelRow

            Sub New(ByVal table As WIDGETIDTable)
                MyBase.New(table)
            End Sub

#Region " Column access "

            ''' <summary>
            ''' Each property in this region casts the row's container to WIDGETIDTable to reach its
            ''' column. The cast throws if the row belongs to any other table type.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Uses Integer for Get and Set to match the column type of IDX. The string properties
            ''' must likewise match their columns' String type.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(_container, WIDGETIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(_container, WIDGETIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, WIDGETIDTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, WIDGETIDTable).VALUE4Column, value)
                End Set
            End Property

#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view that exposes the nine view columns. Each property casts the row's container to
    ''' WIDGETIDView, so a row view held by another view type throws on access.
    ''' </summary>
    Public Class WIDGETIDRowView
        Inherits ObroFen.Data.ModelRowView

#Region " Column access "

        ''' <summary>
        ''' The display name differs from the property name. This column is shown as
        ''' "WIDGETID_DESC".
        ''' </summary>
        <System.ComponentModel.DisplayName("WIDGETID_DESC")>
        Public Property WIDGETID_VALUE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' For this property and the last four, the display name is the property name without the
        ''' "WIDGETID_" prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property WIDGETID_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property WIDGETID_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property WIDGETID_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The display name differs from the property name. This column, backed by VALUEDB, is
        ''' shown as "WIDGETID".
        ''' </summary>
        <System.ComponentModel.DisplayName("WIDGETID")>
        Public Property WIDGETID_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE1")>
        Public Property WIDGETID_VALUE1() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE2")>
        Public Property WIDGETID_VALUE2() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE3")>
        Public Property WIDGETID_VALUE3() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE3Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE4")>
        Public Property WIDGETID_VALUE4() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE4Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, WIDGETIDView).WIDGETID_VALUE4Column, value)
            End Set
        End Property

#End Region

    End Class

End Class

End Namespace
