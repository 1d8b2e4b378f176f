Imports ObroFen.Data
Imports ObroFen.Data.Extensions
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.TODO


    Public Class TODOST06View

        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Each protected column field is Nothing until CreateColumns assigns it, so the read-only
        ''' properties below return Nothing if they are read earlier.
        ''' </summary>
        Protected _TODOST06_COMMENTDATColumn As ModelColumn(Of Date, Date)
        Protected _TODOST06_COMMENTTEXTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' These eight fields mirror the string columns of COMMENTUSERTable, leaving out its PKEY,
        ''' REFPKEY and IDX columns.
        ''' </summary>
        Protected _COMMENTUSER_VALUEColumn As ModelColumn(Of String, String)
        Protected _COMMENTUSER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _COMMENTUSER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _COMMENTUSER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _COMMENTUSER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _COMMENTUSER_VALUE1Column As ModelColumn(Of String, String)
        Protected _COMMENTUSER_VALUE2Column As ModelColumn(Of String, String)
        Protected _COMMENTUSER_VALUE3Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Builds the view over the whole comment table with no parent row. CreateView takes this
        ''' path when it receives no parent row.
        ''' </summary>
        Public Sub New(mt As TODOST06Table)
            MyBase.New("TODO_TODOST06", mt)
        End Sub
        ''' <summary>
        ''' This and the next three constructors differ only in the parent row type they accept.
        ''' Each passes the same view name, the parent row and the relation to the base class, and
        ''' CreateView chooses among them by the runtime type of the row.
        ''' </summary>
        Public Sub New(parentRow As TODOView.TODORowView, relation As ModelRelation)
            MyBase.New("TODO_TODOST06", parentRow, relation)
        End Sub
        Public Sub New(parentRow As TODOView.TODOTable.TODORow, relation As ModelRelation)
            MyBase.New("TODO_TODOST06", parentRow, relation)
        End Sub

        Public Sub New(parentRow As TODOST06RowView, relation As ModelRelation)
            MyBase.New("TODO_TODOST06", parentRow, relation)
        End Sub
        Public Sub New(parentRow As TODOST06Table.TODOST06Row, relation As ModelRelation)
            MyBase.New("TODO_TODOST06", parentRow, relation)
        End Sub


        Protected Overrides Sub CreateColumns()

            Dim TODOST06Table As TODOST06Table = _tables.Value("TODOST06")
            Dim COMMENTUSERTable As COMMENTUSERTable = _tables.Value("COMMENTUSER")
            ' The date column passes Date.MinValue as its last argument, where every string column
            ' below passes Nothing.
            _TODOST06_COMMENTDATColumn = New ModelColumn(Of Date, Date)("TODOST06_COMMENTDAT", TODOST06Table.COMMENTDATColumn, Nothing, Date.MinValue)
            Columns.Add(_TODOST06_COMMENTDATColumn)
            _TODOST06_COMMENTTEXTColumn = New ModelColumn(Of String, String)("TODOST06_COMMENTTEXT", TODOST06Table.COMMENTTEXTColumn, Nothing, Nothing)
            Columns.Add(_TODOST06_COMMENTTEXTColumn)
            _COMMENTUSER_VALUEColumn = New ModelColumn(Of String, String)("COMMENTUSER_VALUE", COMMENTUSERTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUEColumn)
            _COMMENTUSER_VALUEFICColumn = New ModelColumn(Of String, String)("COMMENTUSER_VALUEFIC", COMMENTUSERTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUEFICColumn)
            _COMMENTUSER_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMMENTUSER_VALUEQMODE", COMMENTUSERTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUEQMODEColumn)
            _COMMENTUSER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMMENTUSER_VALUEINFOCONDPARAM", COMMENTUSERTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUEINFOCONDPARAMColumn)
            _COMMENTUSER_VALUEDBColumn = New ModelColumn(Of String, String)("COMMENTUSER_VALUEDB", COMMENTUSERTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUEDBColumn)
            _COMMENTUSER_VALUE1Column = New ModelColumn(Of String, String)("COMMENTUSER_VALUE1", COMMENTUSERTable.VALUE1Column, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUE1Column)
            _COMMENTUSER_VALUE2Column = New ModelColumn(Of String, String)("COMMENTUSER_VALUE2", COMMENTUSERTable.VALUE2Column, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUE2Column)
            _COMMENTUSER_VALUE3Column = New ModelColumn(Of String, String)("COMMENTUSER_VALUE3", COMMENTUSERTable.VALUE3Column, Nothing, Nothing)
            Columns.Add(_COMMENTUSER_VALUE3Column)

        End Sub
        Public ReadOnly Property TODOST06_COMMENTDATColumn As ModelColumn(Of Date, Date)
            Get
                Return _TODOST06_COMMENTDATColumn
            End Get

        End Property

        Public ReadOnly Property TODOST06_COMMENTTEXTColumn As ModelColumn(Of String, String)
            Get
                Return _TODOST06_COMMENTTEXTColumn
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUEColumn
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUEFICColumn
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUEQMODEColumn
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUEINFOCONDPARAMColumn
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUEDBColumn
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUE1Column
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUE2Column
            End Get

        End Property

        Public ReadOnly Property COMMENTUSER_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _COMMENTUSER_VALUE3Column
            End Get

        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New TODOST06RowView(Me, innerRow)
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TODOST06RowView)
            End Get
        End Property
        Public Class TODOST06Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The column fields are ReadOnly and are assigned in both constructors. AddColumns
            ''' then adds the same objects, so the fields and the Columns collection share each
            ''' column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly COMMENTDATColumn As ModelColumn(Of Date)
            Public ReadOnly COMMENTTEXTColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Builds the table without a parent, a child table or a relation. Clone uses it, so a
            ''' clone's constructor supplies only the eight columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TODOST06")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                COMMENTDATColumn = New ModelColumn(Of Date)("COMMENTDAT", Nothing)
                COMMENTTEXTColumn = New ModelColumn(Of String)("COMMENTTEXT", Nothing)
                ' AddColumns must come after all eight fields are assigned, because it adds the
                ' field values. Run earlier, it would add Nothing entries.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The steps run in this order for a reason. Columns are added first, then the child
            ''' table is created, then the relation. The relation resolves PKEY from Columns and
            ''' REFPKEY from the COMMENTUSER table by name, so both must exist before it. InitClass
            ''' runs last.
            ''' </summary>
            Public Sub New(parentTable As TODOView.TODOTable)
                MyBase.New("TODOST06", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                COMMENTDATColumn = New ModelColumn(Of Date)("COMMENTDAT", Nothing)
                COMMENTTEXTColumn = New ModelColumn(Of String)("COMMENTTEXT", Nothing)
                AddColumns()
                CreateChildTables()

                ' Links each comment's PKEY to COMMENTUSER.REFPKEY. COMMENTUSER_Row relies on the
                ' same pairing when it looks up or creates a comment's child row.
                CreateRelation("TODOST06_COMMENTUSER", Columns.Column("PKEY"), [Column]("COMMENTUSER", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so no COMMENTUSER child table or
            ''' relation is built by the constructor itself.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TODOST06Table())
            End Function

            ''' <summary>
            ''' Adds the eight column fields in declaration order. Both constructors call it, so a
            ''' clone and a parented table start with the same column set.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(COMMENTDATColumn)
                Columns.Add(COMMENTTEXTColumn)

            End Sub

            ''' <summary>
            ''' Creates the COMMENTUSER table with this table as its parent. The instance is not
            ''' kept in a field, and later code reaches it only by the name COMMENTUSER. An override
            ''' must still produce a table under that name, because the relation created right after
            ''' looks it up.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim COMMENTUSERTable As New COMMENTUSERTable(Me)

            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New TODOST06View(Me)
                End If
                Dim rv As TODOView.TODORowView = TryCast(parentRow, TODOView.TODORowView)
                If rv IsNot Nothing Then
                    Return New TODOST06View(rv, parentRelation)
                End If
                Dim row As TODOView.TODOTable.TODORow = TryCast(parentRow, TODOView.TODOTable.TODORow)
                If row IsNot Nothing Then
                    Return New TODOST06View(row, parentRelation)
                End If

                Dim rowST06 As TODOST06View.TODOST06RowView = TryCast(parentRow, TODOST06View.TODOST06RowView)
                If rowST06 IsNot Nothing Then
                    Return New TODOST06View(rowST06, parentRelation)
                End If
                Dim rowST06Row As TODOST06View.TODOST06Table.TODOST06Row = TryCast(parentRow, TODOST06View.TODOST06Table.TODOST06Row)
                If rowST06Row IsNot Nothing Then
                    Return New TODOST06View(rowST06Row, parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Puts the row's RowIdentifier into the primary key cell, so every row from NewRow
            ''' starts with a key before any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODOST06Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TODOST06Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as Simple, while COMMENTUSERTable reports Child.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Simple
                End Get
            End Property

            Public Class TODOST06Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As TODOST06Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor fetches the column from the container on every call and passes it
                ''' to [Get] or [Set]. The row itself holds no copy of the column objects.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, TODOST06Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TODOST06Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](CType(_container, TODOST06Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TODOST06Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](CType(_container, TODOST06Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TODOST06Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, TODOST06Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TODOST06Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(_container, TODOST06Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TODOST06Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, TODOST06Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, TODOST06Table).IDXColumn, value)
                    End Set
                End Property

                Public Property COMMENTDAT As Date
                    Get
                        Return [Get](CType(_container, TODOST06Table).COMMENTDATColumn)
                    End Get
                    Set(value As Date)
                        [Set](CType(_container, TODOST06Table).COMMENTDATColumn, value)
                    End Set
                End Property

                Public Property COMMENTTEXT As String
                    Get
                        Return [Get](CType(_container, TODOST06Table).COMMENTTEXTColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TODOST06Table).COMMENTTEXTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child entry whose REFPKEY equals this row's PKEY. If none exists, it
                ''' creates one, so the result is never Nothing when the index lookup succeeds.
                ''' </summary>
                Public ReadOnly Property COMMENTUSER_Row As COMMENTUSERTable.COMMENTUSERRow
                    Get
                        ' Finds the child table by the name COMMENTUSER under this row, the same
                        ' name CreateChildTables builds it with.
                        Dim COMMENTUSER As COMMENTUSERTable = GetSafeChildTableProperties("COMMENTUSER")
                        ' Fetches matching rows through the table's index on REFPKEY instead of
                        ' scanning every row, keyed by this row's current PKEY.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = COMMENTUSER.IndexContainer.GetIndex(COMMENTUSER.REFPKEYColumn).Rows(PKEY)
                        Dim row As COMMENTUSERTable.COMMENTUSERRow
                        ' The Integer count is used as a Boolean: zero is False and any other
                        ' count is True. With two matching entries, the first is returned and the
                        ' second is ignored.
                        If rows.Count Then
                            row = rows(0)
                        Else
                            ' When nothing matches, the getter adds a new child row. Merely
                            ' reading this property, COMMENTUSER or COMMENTUSER_DESC can therefore
                            ' change the child table.
                            row = COMMENTUSER.NewRow()
                            ' Replaces the key that InitRow set with a new GUID in N format, which
                            ' is 32 hex digits without hyphens. Setting REFPKEY to this row's PKEY
                            ' is what lets later lookups by PKEY match the new entry.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            COMMENTUSER.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the VALUEDB cell of the comment's child entry, creating that
                ''' entry on first use through COMMENTUSER_Row.
                ''' </summary>
                Public Property COMMENTUSER As String
                    Get
                        Return COMMENTUSER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        ' Fetches the child row once so the comparison and every assignment below
                        ' act on the same entry.
                        Dim row = COMMENTUSER_Row
                        ' Writes only when Compare.String reports the old and new values unequal.
                        ' Example: with VALUEDB "A", setting "B" stores "B" in both VALUEDB and
                        ' VALUE and clears VALUE1 to VALUE3. Setting "A" again leaves all five
                        ' cells untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, Value) Then
                            row.VALUEDB = Value
                            ' VALUE gets the same value as VALUEDB, so COMMENTUSER_DESC matches
                            ' COMMENTUSER right after a change, until something else writes VALUE.
                            row.VALUE = Value
                            ' The three extra cells are cleared together on every real change, so
                            ' values set for an earlier VALUEDB do not remain beside a new one.
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE from the child entry, which the COMMENTUSER setter keeps equal to
                ''' VALUEDB. Like the other accessors here, reading it may create the child row.
                ''' </summary>
                Public ReadOnly Property COMMENTUSER_DESC As String
                    Get
                        Return COMMENTUSER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Child table named COMMENTUSER that holds user entries for comments, each linked by
        ''' REFPKEY to a comment's PKEY. COMMENTUSER_Row uses only the first match.
        ''' </summary>
        Public Class COMMENTUSERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)

            ''' <summary>
            ''' Builds the table without a parent. Clone uses it, so a cloned entry table is created
            ''' with its eleven columns only.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMMENTUSER")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As TODOST06Table)
                MyBase.New("COMMENTUSER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
                VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
                ' As in the comment table, AddColumns has to follow the assignment of all eleven
                ' fields, and InitClass runs after it.
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMMENTUSERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)

            End Sub

            ''' <summary>
            ''' Gives each new entry its RowIdentifier as primary key. COMMENTUSER_Row then
            ''' overwrites that key with a GUID for entries it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMMENTUSERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMMENTUSERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Typed entry row whose accessors cast their container to COMMENTUSERTable. If the
            ''' container is any other table type, the cast fails on every access.
            ''' </summary>
            Public Class COMMENTUSERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As COMMENTUSERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, COMMENTUSERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the cell that the comment row's COMMENTUSER property writes. Setting
                ''' it directly here skips that setter's mirroring into VALUE and its clearing of
                ''' VALUE1 to VALUE3.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1, VALUE2 and VALUE3 are cleared by the comment row's COMMENTUSER setter
                ''' whenever VALUEDB changes through it.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return [Get](CType(_container, COMMENTUSERTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, COMMENTUSERTable).VALUE3Column, value)
                    End Set
                End Property
            End Class

        End Class
        Partial Public Class TODOST06RowView
            Inherits ModelRowView
            <System.ComponentModel.DisplayName("COMMENTDAT")>
            Public Property TODOST06_COMMENTDAT As Date
                Get
                    Return [Get](CType(_container, TODOST06View).TODOST06_COMMENTDATColumn)
                End Get
                Set(value As Date)
                    [Set](CType(_container, TODOST06View).TODOST06_COMMENTDATColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMMENTTEXT")>
            Public Property TODOST06_COMMENTTEXT As String
                Get
                    Return [Get](CType(_container, TODOST06View).TODOST06_COMMENTTEXTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).TODOST06_COMMENTTEXTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labeled COMMENTUSER_DESC to match the comment row property of that name, which also
            ''' reads the VALUE cell.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMMENTUSER_DESC")>
            Public Property COMMENTUSER_VALUE As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMMENTUSER_VALUEFIC")>
            Public Property COMMENTUSER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMMENTUSER_VALUEQMODE")>
            Public Property COMMENTUSER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMMENTUSER_VALUEINFOCONDPARAM")>
            Public Property COMMENTUSER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labeled COMMENTUSER to match the comment row property that reads and writes VALUEDB.
            ''' This setter calls [Set] on the view column rather than that property, so mirroring
            ''' into VALUE and clearing VALUE1 to VALUE3 are not part of it.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMMENTUSER")>
            Public Property COMMENTUSER_VALUEDB As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shows VALUE1, one of the three cells the comment row's COMMENTUSER setter clears
            ''' when VALUEDB changes.
            ''' </summary>
            <System.ComponentModel.DisplayName("COMMENTUSER_VALUE1")>
            Public Property COMMENTUSER_VALUE1 As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMMENTUSER_VALUE2")>
            Public Property COMMENTUSER_VALUE2 As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUE2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMMENTUSER_VALUE3")>
            Public Property COMMENTUSER_VALUE3 As String
                Get
                    Return [Get](CType(_container, TODOST06View).COMMENTUSER_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, TODOST06View).COMMENTUSER_VALUE3Column, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
