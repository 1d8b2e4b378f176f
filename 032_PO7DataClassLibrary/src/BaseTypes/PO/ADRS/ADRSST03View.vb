' Presents ADRSST03 records as a view that sets each record's own value beside the fields of its
' ADRSCOMPID detail row. ADRSST03Table holds the records. When it is built under an ADRS parent
' table, it also creates the ADRSCOMPIDTable child and a relation from its PKEY to the child's
' REFPKEY. CreateView picks the ADRSST03View constructor that matches the parent row type, and
' CreateColumns wraps one record column and six detail columns under prefixed names.
' ADRSST03RowView reads and writes through those view columns, while ADRSST03Row reaches its
' detail row directly and creates one when none is linked yet.
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.ADRS

    ''' <summary>
    ''' Every constructor passes the view name "ADRS_ADRSST03" to ModelView. With it goes either the
    ''' table itself or a parent row plus the relation that leads from it.
    ''' </summary>
    Public Class ADRSST03View
        Inherits ObroFen.Data.Specialized.ModelView

        ' --- Columns --- '
        Protected _ADRSST03_ADRSCOMPVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


        ''' <summary>
        ''' Six view columns drawn from the ADRSCOMPID detail table. Like the ADRSST03 column above,
        ''' each holds Nothing until CreateColumns assigns it.
        ''' </summary>
        Protected _ADRSCOMPID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSCOMPID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSCOMPID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSCOMPID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSCOMPID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ADRSCOMPID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)


        ' --- Constructor: View --- '
        Public Sub New(ByVal mt As ADRSST03Table)
            ' Form without a parent, chosen by ADRSST03Table.CreateView when parentRow is Nothing.
            MyBase.New("ADRS_ADRSST03", mt)
        End Sub

        ''' <summary>
        ''' Access to "ADRSST03" records from "ADRS" parent view.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            ' There is one overload for each parent row type that CreateView recognises, so each
            ' can be handed over without a cast to a common base. All four forward the same way.
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Access to "ADRSST03" records from "ADRS" parent table.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Access to "ADRSST03" records from "ADRSST03" parent view.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Access to "ADRSST03" records from "ADRSST03" parent table.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSST03Table.ADRSST03Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Looks both source tables up in _tables by name, so these keys have to match the names
        ''' the two tables pass to their base constructors, "ADRSST03" and "ADRSCOMPID".
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t_ADRSST03 As ADRSST03Table = _tables.Value("ADRSST03")
            Dim t_ADRSCOMPID As ADRSCOMPIDTable = _tables.Value("ADRSCOMPID")


            ' Each view column is named after its source table, an underscore and the source
            ' column; for example ADRSST03 plus ADRSCOMPVALUE gives ADRSST03_ADRSCOMPVALUE. The
            ' row view properties read and write through these same fields.
            _ADRSST03_ADRSCOMPVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSST03_ADRSCOMPVALUE", t_ADRSST03.ADRSCOMPVALUEColumn, Nothing, Nothing)
            Columns.Add(_ADRSST03_ADRSCOMPVALUEColumn)

            ' The remaining six columns all come from the detail table, so the view carries the
            ' record's own value alongside the detail-table fields.
            _ADRSCOMPID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSCOMPID_VALUE", t_ADRSCOMPID.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ADRSCOMPID_VALUEColumn)
            _ADRSCOMPID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSCOMPID_VALUEFIC", t_ADRSCOMPID.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ADRSCOMPID_VALUEFICColumn)
            _ADRSCOMPID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSCOMPID_VALUEQMODE", t_ADRSCOMPID.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ADRSCOMPID_VALUEQMODEColumn)
            _ADRSCOMPID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSCOMPID_VALUEINFOCONDPARAM", t_ADRSCOMPID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ADRSCOMPID_VALUEINFOCONDPARAMColumn)
            _ADRSCOMPID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSCOMPID_VALUEDB", t_ADRSCOMPID.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ADRSCOMPID_VALUEDBColumn)
            _ADRSCOMPID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ADRSCOMPID_VALUE1", t_ADRSCOMPID.VALUE1Column, Nothing, Nothing)
            Columns.Add(_ADRSCOMPID_VALUE1Column)

        End Sub

        ' --- Columns Properties --- '
        Public ReadOnly Property ADRSST03_ADRSCOMPVALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' The column properties only hand back the fields assigned in CreateColumns and
                ' return Nothing if read before that override has run.
                Return _ADRSST03_ADRSCOMPVALUEColumn
            End Get
        End Property


        Public ReadOnly Property ADRSCOMPID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSCOMPID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSCOMPID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSCOMPID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSCOMPID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSCOMPID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSCOMPID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSCOMPID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSCOMPID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSCOMPID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSCOMPID_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSCOMPID_VALUE1Column
            End Get
        End Property


        ' --- Methods --- '
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps each inner row in ADRSST03RowView, the same type RowType reports. That row
            ' view's properties cast their container back to ADRSST03View.
            Return New ADRSST03RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of the ADRSST03 records themselves. Its PKEY column is the primary key, and it is
        ''' also the column that detail rows point at through their REFPKEY.
        ''' </summary>
        Public Class ADRSST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ' --- Columns --- '
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column of this table and is declared with 0 where the
            ''' others use Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly ADRSCOMPVALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ADRSCOMPVALUE", Nothing)


            ' --- Constructors --- '
            Protected Sub New()
                ' Parameterless form used by Clone: it adds the columns but creates neither the
                ' child table nor the relation.
                MyBase.New("ADRSST03")

                ' --- Add Columns --- '
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Create a new query table with the name "ADRSST03".
            ''' </summary>
            Public Sub New(parentTable As ADRSView.ADRSTable)
                ' Order matters here. Columns come first, then the ADRSCOMPID child table, and
                ' only then the relation, whose target column is looked up by the child table's
                ' name "ADRSCOMPID". InitClass runs last, once that structure is in place.
                MyBase.New("ADRSST03", parentTable)

                ' --- Add Columns --- '
                AddColumns()

                ' --- Create Sub Tables --- '
                CreateChildTables()


                ' --- Set this data --- '
                CreateRelation("ADRSST03_ADRSCOMPID", Columns.Column("PKEY"), Column("ADRSCOMPID", "REFPKEY"), True)
                InitClass()
            End Sub


            ''' <summary>
            ''' The clone is started from the parameterless constructor, so before InitClone is
            ''' applied it has this table's columns but no ADRSCOMPID child and no relation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSST03Table())
            End Function

            ''' <summary>
            ''' Shared by both constructors so the column order is the same either way. The column
            ''' fields are instance fields, so each table instance adds its own column objects.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(ADRSCOMPVALUEColumn)
            End Sub

            Protected Overridable Sub CreateChildTables()
                ' Builds the ADRSCOMPID detail table with this table passed to its base
                ' constructor as parent. The relation created afterwards in the constructor refers
                ' to that table by name.
                Dim t_ADRSCOMPID As New ADRSCOMPIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor by the runtime type of parentRow. Nothing gives a view
            ''' over this table alone; the ADRS and ADRSST03 row and row-view types give a view tied
            ''' to that row and parentRelation; any other type goes to the base implementation. For
            ''' example, an ADRSView.ADRSRowView parent takes the second branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New ADRSST03View(Me)

                ElseIf (TypeOf parentRow Is ADRSView.ADRSRowView) Then
                    Return New ADRSST03View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow) Then
                    Return New ADRSST03View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSST03RowView) Then
                    Return New ADRSST03View(CType(parentRow, ADRSST03RowView), parentRelation)
                ElseIf (TypeOf parentRow Is ADRSST03Table.ADRSST03Row) Then
                    Return New ADRSST03View(CType(parentRow, ADRSST03Table.ADRSST03Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the primary key with the row's own RowIdentifier, so every row made by
                ' NewRow already has a PKEY before it is added to a table.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ADRSST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as Sub, while ADRSCOMPIDTable reports Sub2.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Sub
                End Get
            End Property

            ''' <summary>
            ''' Typed row of ADRSST03Table. Each property casts _container to ADRSST03Table and goes
            ''' through that table's column fields, so the row has to belong to an ADRSST03Table or
            ''' the cast fails.
            ''' </summary>
            Public Class ADRSST03Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSST03Table)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSST03Table).PKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSST03Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](CType(_container, ADRSST03Table).USERDATZUIDBERColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSST03Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](CType(_container, ADRSST03Table).USERDATAENIDBERColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSST03Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSST03Table).REFPKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSST03Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](CType(_container, ADRSST03Table).REFPKEYMAINColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(_container, ADRSST03Table).IDXColumn)
                    End Get

                    Set(ByVal value As Int32)
                        [Set](CType(_container, ADRSST03Table).IDXColumn, value)
                    End Set
                End Property
                Public Property ADRSCOMPVALUE() As String
                    Get
                        Return [Get](CType(_container, ADRSST03Table).ADRSCOMPVALUEColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSST03Table).ADRSCOMPVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the detail row linked to this record, found through the REFPKEY index of
                ''' the ADRSCOMPID child table using this row's PKEY. If several rows match, the
                ''' first one wins. If none matches, a row is created and added, so even a read of
                ''' ADRSCOMPID or ADRSCOMPID_DESC can change the child table.
                ''' </summary>
                Public ReadOnly Property ADRSCOMPID_Row() As ADRSCOMPIDTable.ADRSCOMPIDRow
                    Get
                        Dim t_children As ADRSCOMPIDTable = GetSafeChildTableProperties("ADRSCOMPID")
                        Dim result As ADRSCOMPIDTable.ADRSCOMPIDRow
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection

                        rows = t_children.IndexContainer.GetIndex(t_children.REFPKEYColumn).Rows(Me.PKEY)
                        If (rows.Count <> 0) Then
                            result = CType(rows(0), ADRSCOMPIDTable.ADRSCOMPIDRow)
                        Else
                            ' --- Creates a new row - reserved for specific view calls
                            result = CType(t_children.NewRow(), ADRSCOMPIDTable.ADRSCOMPIDRow)
                            ' The new detail row gets its own key: a GUID in "N" format, 32 hex
                            ' digits without hyphens, which replaces the RowIdentifier that NewRow
                            ' put there. REFPKEY then ties the row back to this record.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            t_children.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Facade over the detail row. Reads return VALUEDB; writes change the row only
                ''' when Compare.String reports that the new value differs.
                ''' </summary>
                Public Property ADRSCOMPID() As String
                    Get
                        Return ADRSCOMPID_Row.VALUEDB
                    End Get

                    Set(ByVal value As String)
                        ' The With block resolves ADRSCOMPID_Row once, so all three assignments go
                        ' to the same detail row instead of repeating the index lookup each time.
                        With ADRSCOMPID_Row
                            ' Example: with VALUEDB "A", writing "B" sets VALUEDB and VALUE to "B"
                            ' and clears VALUE1. Writing "B" again leaves all three as they are,
                            ' so VALUE1 is cleared only on a real change.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE from the detail row. Right after a write through ADRSCOMPID it
                ''' equals the written value, because the setter copies the same string into both
                ''' VALUE and VALUEDB.
                ''' </summary>
                Public ReadOnly Property ADRSCOMPID_DESC() As String
                    Get
                        Return ADRSCOMPID_Row.VALUE
                    End Get
                End Property


            End Class
        End Class

        ''' <summary>
        ''' Detail table linked to ADRSST03 through REFPKEY. It creates no child tables and has no
        ''' CreateView override, so building views over it is left to the base class.
        ''' </summary>
        Public Class ADRSCOMPIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' --- Columns --- '
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning ADRSST03 record. ADRSST03Row.ADRSCOMPID_Row
            ''' finds detail rows through an index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)


            ' --- Constructors --- '
            Protected Sub New()
                ' Used by Clone; unlike the public form, it is given no parent table.
                MyBase.New("ADRSCOMPID")

                ' --- Add Columns --- '
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Create a new query table with the name "ADRSCOMPID".
            ''' </summary>
            Public Sub New(parentTable As ADRSST03Table)
                ' Passes the owning ADRSST03Table to the base class.
                ' ADRSST03Table.CreateChildTables calls this while that table is still being
                ' constructed.
                MyBase.New("ADRSCOMPID", parentTable)

                ' --- Add Columns --- '
                AddColumns()

                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSCOMPIDTable())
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
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the key the same way as ADRSST03Table.InitRow. ADRSST03Row.ADRSCOMPID_Row
                ' then overwrites PKEY with a GUID for the rows it creates.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSCOMPIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ADRSCOMPIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Sub2
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the detail table; each property casts _container to ADRSCOMPIDTable.
            ''' VALUEDB, VALUE and VALUE1 are the fields that ADRSST03Row.ADRSCOMPID keeps in step.
            ''' </summary>
            Public Class ADRSCOMPIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSCOMPIDTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).PKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSCOMPIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).REFPKEYColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSCOMPIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).IDXColumn)
                    End Get

                    Set(ByVal value As Int32)
                        [Set](CType(_container, ADRSCOMPIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).VALUEColumn)
                    End Get

                    Set(ByVal newValue As String)
                        [Set](CType(_container, ADRSCOMPIDTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).VALUEFICColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSCOMPIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).VALUEQMODEColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSCOMPIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSCOMPIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).VALUEDBColumn)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSCOMPIDTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1() As String
                    Get
                        Return [Get](CType(_container, ADRSCOMPIDTable).VALUE1Column)
                    End Get

                    Set(ByVal value As String)
                        [Set](CType(_container, ADRSCOMPIDTable).VALUE1Column, value)
                    End Set
                End Property


            End Class
        End Class


        ' --- Access to columns --- '
        Partial Public Class ADRSST03RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row of ADRSST03View. Each property casts _container to ADRSST03View and goes through
            ''' the matching view column field, so the view's CreateColumns must have run first. The
            ''' DisplayName attributes set the names shown for these properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSCOMPVALUE")>
            Public Property ADRSST03_ADRSCOMPVALUE() As String
                Get
                    Return [Get](CType(_container, ADRSST03View).ADRSST03_ADRSCOMPVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST03View).ADRSST03_ADRSCOMPVALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Displayed as ADRSCOMPID_DESC, the same name as the ADRSST03Row property that also
            ''' returns the detail row's VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSCOMPID_DESC")>
            Public Property ADRSCOMPID_VALUE() As String
                Get
                    Return [Get](CType(_container, ADRSST03View).ADRSCOMPID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST03View).ADRSCOMPID_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSCOMPID_VALUEFIC")>
            Public Property ADRSCOMPID_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, ADRSST03View).ADRSCOMPID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST03View).ADRSCOMPID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSCOMPID_VALUEQMODE")>
            Public Property ADRSCOMPID_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, ADRSST03View).ADRSCOMPID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST03View).ADRSCOMPID_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ADRSCOMPID_VALUEINFOCONDPARAM")>
            Public Property ADRSCOMPID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, ADRSST03View).ADRSCOMPID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST03View).ADRSCOMPID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as ADRSCOMPID, because this column carries VALUEDB, the field that
            ''' ADRSST03Row.ADRSCOMPID reads and writes.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSCOMPID")>
            Public Property ADRSCOMPID_VALUEDB() As String
                Get
                    Return [Get](CType(_container, ADRSST03View).ADRSCOMPID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST03View).ADRSCOMPID_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' On the detail row, VALUE1 is cleared whenever ADRSST03Row.ADRSCOMPID changes
            ''' VALUEDB, so a value held here is lost after such a change.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSCOMPID_VALUE1")>
            Public Property ADRSCOMPID_VALUE1() As String
                Get
                    Return [Get](CType(_container, ADRSST03View).ADRSCOMPID_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST03View).ADRSCOMPID_VALUE1Column, value)
                End Set
            End Property

        End Class


    End Class

End Namespace
