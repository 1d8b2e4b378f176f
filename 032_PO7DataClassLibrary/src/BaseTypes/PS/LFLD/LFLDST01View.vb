' Defines a view over the LFLDST01 table that exposes only its FIELDEXPRESSION and VALUEEXPRESSION
' columns, renamed with a "LFLDST01_" prefix and reached through typed row views. The nested table
' declares eight typed columns and registers them in a fixed order. Its CreateView picks a view
' constructor from the runtime type of the parent row. Rows the table creates get their primary
' key set to the row identifier before they are returned. Every row and row-view property reads
' and writes by casting _container to its owning table or view type, and the view's CreateColumns
' looks the table up in _tables under the key "LFLDST01", so that entry must exist when columns
' are built.
Imports ObroFen.Data
Imports Generic = ObroFen.Data.Generic

Namespace BaseTypes.PS.LFLD

    Partial Public Class LFLDST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Standalone view over a table instance with no parent row. Every constructor passes the
        ''' same name "LFLD_LFLDST01" to the base class, so views created here and views created
        ''' under a parent row share one name.
        ''' </summary>
        Public Sub New(mt As LFLDST01Table)
            MyBase.New("LFLD_LFLDST01", mt)

        End Sub
        ''' <summary>
        ''' The four parent-row overloads differ only in the parameter type and all forward the
        ''' relation unchanged. They accept an LFLD row or row view, or an LFLDST01 row or row view,
        ''' so an LFLDST01 view can also hang under another LFLDST01 row.
        ''' </summary>
        Public Sub New(parentRow As LFLDView.LFLDRowView, relation As ModelRelation)
            MyBase.New("LFLD_LFLDST01", parentRow, relation)

        End Sub
        Public Sub New(parentRow As LFLDView.LFLDTable.LFLDRow, relation As ModelRelation)
            MyBase.New("LFLD_LFLDST01", parentRow, relation)

        End Sub
        Public Sub New(parentRow As LFLDST01RowView, relation As ModelRelation)
            MyBase.New("LFLD_LFLDST01", parentRow, relation)

        End Sub
        Public Sub New(parentRow As LFLDST01Table.LFLDST01Row, relation As ModelRelation)
            MyBase.New("LFLD_LFLDST01", parentRow, relation)

        End Sub


        ''' <summary>
        ''' Assigned only in CreateColumns, so these fields and the properties that return them are
        ''' Nothing until that override has run.
        ''' </summary>
        Protected _LFLDST01_FIELDEXPRESSIONColumn As Generic.ModelColumn(Of String, String)
        Protected _LFLDST01_VALUEEXPRESSIONColumn As Generic.ModelColumn(Of String, String)


        ''' <summary>
        ''' The base columns are created first, so the two view columns are added after them. The
        ''' table is fetched by its name rather than held as a field, which means the view depends
        ''' on "LFLDST01" being registered in _tables.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            MyBase.CreateColumns()
            Dim tab As LFLDST01Table = _tables.Value("LFLDST01")
            ' Each view column is named "LFLDST01_" plus the table column's name and is tied to
            ' that table column. The row-view properties at the end of the file reach values only
            ' through these two columns.
            _LFLDST01_FIELDEXPRESSIONColumn = New Generic.ModelColumn(Of String, String)("LFLDST01_FIELDEXPRESSION", tab.FIELDEXPRESSIONColumn, Nothing)
            Columns.Add(_LFLDST01_FIELDEXPRESSIONColumn)
            _LFLDST01_VALUEEXPRESSIONColumn = New Generic.ModelColumn(Of String, String)("LFLDST01_VALUEEXPRESSION", tab.VALUEEXPRESSIONColumn, Nothing)
            Columns.Add(_LFLDST01_VALUEEXPRESSIONColumn)

        End Sub
        ''' <summary>
        ''' The column exposed here is the one LFLDST01RowView casts its container to read, so it
        ''' must be non-Nothing before any row-view property is used.
        ''' </summary>
        Public ReadOnly Property LFLDST01_FIELDEXPRESSIONColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _LFLDST01_FIELDEXPRESSIONColumn
            End Get
        End Property
        Public ReadOnly Property LFLDST01_VALUEEXPRESSIONColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _LFLDST01_VALUEEXPRESSIONColumn
            End Get
        End Property

        ''' <summary>
        ''' Every inner row is wrapped in an LFLDST01RowView, the same type RowType reports, so the
        ''' prefixed properties are available on each row of this view.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New LFLDST01RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LFLDST01RowView)
            End Get
        End Property


#Region "Table LFLDST01"
        Public Class LFLDST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The eight column fields are ReadOnly, so they can be assigned only in the two
            ''' constructors below. Both constructors repeat the same assignments, so a new column
            ''' must be added in both places and in AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly FIELDEXPRESSIONColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEEXPRESSIONColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Parameterless and protected, this constructor is called only from Clone in the shown
            ''' code. It builds the same columns as the public constructor but passes no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LFLDST01")
                ' PKEY is the only column built with IsPKey set.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                FIELDEXPRESSIONColumn = New Generic.ModelColumn(Of String)("FIELDEXPRESSION", Nothing)
                VALUEEXPRESSIONColumn = New Generic.ModelColumn(Of String)("VALUEEXPRESSION", Nothing)
                ' AddColumns adds the column fields by reference, so it must run after every field
                ' is assigned. Calling it earlier would add Nothing entries.
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(parentTable As LFLDView.LFLDTable)
                MyBase.New("LFLDST01", parentTable)
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                FIELDEXPRESSIONColumn = New Generic.ModelColumn(Of String)("FIELDEXPRESSION", Nothing)
                VALUEEXPRESSIONColumn = New Generic.ModelColumn(Of String)("VALUEEXPRESSION", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is created through the protected constructor, so InitClone receives a
            ''' table whose columns are already built and added but which has no parent table passed
            ''' in.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New LFLDST01Table)
            End Function

            ''' <summary>
            ''' This fixed order sets each column's position, with PKEY first and VALUEEXPRESSION
            ''' last.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(FIELDEXPRESSIONColumn)
                Columns.Add(VALUEEXPRESSIONColumn)
            End Sub
            ''' <summary>
            ''' The type checks run in order, and the first match wins. A Nothing parent yields a
            ''' standalone view and ignores parentRelation. An LFLDRowView parent, for example,
            ''' selects the overload that takes LFLDView.LFLDRowView. Any other parent type falls
            ''' through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New LFLDST01View(Me)
                If TypeOf parentRow Is LFLDView.LFLDRowView Then Return New LFLDST01View(CType(parentRow, LFLDView.LFLDRowView), parentRelation)
                If TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then Return New LFLDST01View(CType(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
                If TypeOf parentRow Is LFLDST01RowView Then Return New LFLDST01View(CType(parentRow, LFLDST01RowView), parentRelation)
                If TypeOf parentRow Is LFLDST01Table.LFLDST01Row Then Return New LFLDST01View(CType(parentRow, LFLDST01Table.LFLDST01Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Each new row gets a key without caller input, because the primary key column is
                ' set to the row's RowIdentifier. A caller who assigns PKEY afterwards overwrites
                ' this value.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Rows are never handed out uninitialised, because NewRow always routes through
                ' InitRow.
                Return InitRow(New LFLDST01Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LFLDST01Row)
                End Get
            End Property


            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The table reports the ViewTable kind regardless of which constructor built
                    ' it.
                    Return PatConstants.enumTableKind.ViewTable
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose properties cast _container to LFLDST01Table on each access. CType
            ''' throws InvalidCastException if the container is any other table type.
            ''' </summary>
            Public Class LFLDST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As LFLDST01Table)
                    MyBase.New(table)

                End Sub


                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LFLDST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LFLDST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LFLDST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LFLDST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LFLDST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LFLDST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LFLDST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LFLDST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LFLDST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LFLDST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        ' Reads through the Integer-typed column, so IDX is handled as an Integer
                        ' rather than a String like the other seven columns.
                        Return Me.Get(Of Integer)(CType(_container, LFLDST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, LFLDST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property FIELDEXPRESSION As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LFLDST01Table).FIELDEXPRESSIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LFLDST01Table).FIELDEXPRESSIONColumn, value)
                    End Set
                End Property
                Public Property VALUEEXPRESSION As String
                    Get
                        Return Me.Get(Of String)(CType(_container, LFLDST01Table).VALUEEXPRESSIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, LFLDST01Table).VALUEEXPRESSIONColumn, value)
                    End Set
                End Property
            End Class

        End Class

#End Region

        Partial Public Class LFLDST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName drops the "LFLDST01_" prefix, so anything reading
            ''' System.ComponentModel display names shows the bare column name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("FIELDEXPRESSION")>
            Public Property LFLDST01_FIELDEXPRESSION As String
                Get
                    ' The cast here is to LFLDST01View, not the table, so the value goes through
                    ' the view-level column that CreateColumns built.
                    Return Me.Get(Of String)(CType(_container, LFLDST01View).LFLDST01_FIELDEXPRESSIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, LFLDST01View).LFLDST01_FIELDEXPRESSIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name shows the bare VALUEEXPRESSION name, matching FIELDEXPRESSION
            ''' above.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("VALUEEXPRESSION")>
            Public Property LFLDST01_VALUEEXPRESSION As String
                Get
                    Return Me.Get(Of String)(CType(_container, LFLDST01View).LFLDST01_VALUEEXPRESSIONColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes go through the view column created in CreateColumns. If the container
                    ' is not an LFLDST01View, the cast throws before any value is set.
                    Me.Set(Of String)(CType(_container, LFLDST01View).LFLDST01_VALUEEXPRESSIONColumn, value)
                End Set
            End Property
        End Class

    End Class
End Namespace
