' Defines a typed model for the RECOST02 child table, its TXTID field table, and a flattened view
' over both. RECOST02Table is built under a RECO parent table, then creates a TXTIDTable and links
' its own PKEY to TXTID.REFPKEY. Each RECOST02Row reaches its TXTID row through TXTID_Row, which
' adds the row on first use if none matches. RECOST02View binds one RECOST02 column and five TXTID
' columns into its own column set in CreateColumns. It wraps inner rows as RECOST02RowView, whose
' properties go through those view columns. The protected parameterless table constructors serve
' Clone and build columns only.
Imports PatConstants
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PI.RECO
    ''' <summary>
    ''' View named RECO_RECOST02 that shows the TXTVALUE column of RECOST02 next to the text columns
    ''' of the related TXTID table.
    ''' </summary>
    Public Class RECOST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View columns bound to source columns in CreateColumns; they hold Nothing until
        ''' CreateColumns runs.
        ''' </summary>
        Protected _TXTVALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The TXTID_ prefix marks view columns whose source is TXTIDTable, for example TXTID_VALUE
        ''' is bound to TXTIDTable.VALUEColumn and TXTID_VALUEDB to VALUEDBColumn.
        ''' </summary>
        Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view over a whole RECOST02Table with no parent row; CreateView uses it when
        ''' parentRow is Nothing, and the table is handed to the base as a plain ModelTable.
        ''' </summary>
        Public Sub New(ByVal mt As RECOST02Table)
            MyBase.New("RECO_RECOST02", CType(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub
        ''' <summary>
        ''' The remaining four constructors scope the view to a parent row through the given
        ''' relation; they accept a RECO row or row view, or a RECOST02 row or row view, the same
        ''' four cases CreateView dispatches on.
        ''' </summary>
        Public Sub New(ByVal parentRow As RECOView.RECORowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("RECO_RECOST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As RECOView.RECOTable.RECORow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("RECO_RECOST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As RECOST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("RECO_RECOST02", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As RECOST02Table.RECOST02Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("RECO_RECOST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks both source tables up by name in _tables and binds each view column to one source
        ''' column; the CType casts throw if the entry under RECOST02 or TXTID is of another table
        ''' type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim RECOST02 As RECOST02Table = CType(_tables("RECOST02"), RECOST02Table)
            Dim TXTID As TXTIDTable = CType(_tables("TXTID"), TXTIDTable)

            ' Adding a view column takes a field above, a create-and-add pair here, a read-only
            ' property below and a RECOST02RowView property that reads it.
            _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", RECOST02.TXTVALUEColumn)
            Columns.Add(_TXTVALUEColumn)
            _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", TXTID.VALUEColumn)
            Columns.Add(_TXTID_VALUEColumn)
            _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", TXTID.VALUEFICColumn)
            Columns.Add(_TXTID_VALUEFICColumn)
            _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", TXTID.VALUEQMODEColumn)
            Columns.Add(_TXTID_VALUEQMODEColumn)
            _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", TXTID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
            _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", TXTID.VALUEDBColumn)
            Columns.Add(_TXTID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors for the columns built in CreateColumns; RECOST02RowView reads them
        ''' by casting its container to RECOST02View.
        ''' </summary>
        Public ReadOnly Property TXTVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTVALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property TXTID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row of this view in a RECOST02RowView; the cast requires the inner row
        ''' to be a RECOST02Row, so an inner row of another type throws InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New RECOST02RowView(Me, CType(innerRow, RECOST02Table.RECOST02Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates, so the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RECOST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table named RECOST02 with seven columns, PKEY being the primary key; its rows are
        ''' the nested RECOST02Row type and its child table is TXTID.
        ''' </summary>
        Public Class RECOST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects shared by every RECOST02Row of this table; the row properties read
            ''' and write values through them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly TXTVALUEColumn As ModelColumn(Of String)

            'konstruktor

            Protected Sub New()
                ' Parameterless constructor used by Clone: it builds the same columns but has no
                ' parent table, no TXTID child table and no relation.
                MyBase.New("RECOST02")

                ' IsPKey marks PKEY as the key column; InitRow fills the table's PrimaryKeyColumn
                ' when NewRow creates a row.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                TXTVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TXTVALUE", Nothing)

                ' Both constructors register columns through AddColumns, so the plain and the
                ' parented table have the same column layout and order.
                AddColumns()

                InitClass()
            End Sub
            ''' <summary>
            ''' Main constructor: attaches the table to its RECO parent, then adds columns, creates
            ''' the TXTID child table and links the two, in that order.
            ''' </summary>
            Public Sub New(ByVal parentTable As RECOView.RECOTable)
                MyBase.New("RECOST02", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                TXTVALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TXTVALUE", Nothing)

                AddColumns()

                ' The child table has to exist before CreateRelation, because Me("TXTID",
                ' "REFPKEY") looks up the TXTID table's REFPKEY column through this table.
                CreateChildTables()

                ' Relation RECOST02_TXTID ties this table's PKEY to TXTID.REFPKEY;
                ' RECOST02Row.TXTID_Row uses the same key pair when it searches the REFPKEY index.
                CreateRelation("RECOST02_TXTID", Columns("PKEY"), Me("TXTID", "REFPKEY"), True)

                InitClass()
            End Sub

            ''' <summary>
            ''' The table handed to InitClone comes from the protected constructor, so it starts
            ''' without parent, child table or relation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RECOST02Table)
            End Function

            ''' <summary>
            ''' Column order here is the order of the Columns collection: PKEY first, TXTVALUE last.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(TXTVALUEColumn)
            End Sub

            ''' <summary>
            ''' Passes Me as the parent of the new TXTIDTable; an override must still create a table
            ''' named TXTID, since the constructor's CreateRelation looks it up right after this
            ''' call.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim TXTIDTable As New TXTIDTable(Me)

            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow: Nothing yields a view
            ''' over the whole table, and each of the four known row types yields a view scoped to
            ''' that row through parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New RECOST02View(Me)
                ElseIf TypeOf parentRow Is RECOView.RECORowView Then
                    Return New RECOST02View(CType(parentRow, RECOView.RECORowView), parentRelation)
                ElseIf TypeOf parentRow Is RECOView.RECOTable.RECORow Then
                    Return New RECOST02View(CType(parentRow, RECOView.RECOTable.RECORow), parentRelation)
                ElseIf TypeOf parentRow Is RECOST02View.RECOST02RowView Then
                    Return New RECOST02View(CType(parentRow, RECOST02View.RECOST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is RECOST02View.RECOST02Table.RECOST02Row Then
                    Return New RECOST02View(CType(parentRow, RECOST02View.RECOST02Table.RECOST02Row), parentRelation)
                End If
                ' Any other parent row type is left to the base ModelTable implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each new row a key before NewRow returns it, by writing the row's
            ''' RowIdentifier into the primary key column.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier()
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New RECOST02Table.RECOST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RECOST02Table.RECOST02Row)
                End Get
            End Property

            ''' <summary>
            ''' RECOST02 reports ChildTable, while its own TXTID table reports FieldTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row; each property casts _container to RECOST02Table and goes through that
            ''' table's column object, so these properties need the row to belong to a
            ''' RECOST02Table.
            ''' </summary>
            Public Class RECOST02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As RECOST02Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RECOST02Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RECOST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RECOST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RECOST02Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RECOST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, RECOST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, RECOST02Table).IDXColumn, value)
                    End Set
                End Property
                Public Property TXTVALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, RECOST02Table).TXTVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, RECOST02Table).TXTVALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returns the TXTID row whose REFPKEY equals this row's PKEY, found through the
                ''' REFPKEY index of the child table. With no match it creates, fills and adds a new
                ''' TXTID row and returns it. A plain read of this property, or of TXTID and
                ''' TXTID_DESC, can therefore add a row to the TXTID table.
                ''' </summary>
                Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
                    Get
                        ' Fetches the child table registered under the name TXTID; the cast
                        ' assumes it is a TXTIDTable.
                        Dim TXTIDTable = CType(GetSafeChildTableProperties("TXTID"), TXTIDTable)
                        Dim result = TXTIDTable.IndexContainer.GetIndex(TXTIDTable.REFPKEYColumn).Rows(PKEY)

                        ' Count 0 means no TXTID row points at this PKEY yet, e.g. a row with PKEY
                        ' "A1" and no TXTID row gets a new one whose REFPKEY is "A1".
                        Select Case result.Count
                            Case 0
                                Dim row = CType(TXTIDTable.NewRow, TXTIDTable.TXTIDRow)
                                ' NewRow already set PKEY from RowIdentifier; it is replaced here
                                ' by a new GUID in N format, 32 hex digits without hyphens.
                                row.PKEY = System.Guid.NewGuid().ToString("N")
                                row.REFPKEY = PKEY
                                TXTIDTable.AddRow(row)
                                Return row
                            Case Else
                                ' With several matches the first one is returned, so further TXTID
                                ' rows with the same REFPKEY are never reached through this
                                ' property.
                                Return CType(result(0), TXTIDTable.TXTIDRow)
                        End Select
                    End Get
                End Property
                ''' <summary>
                ''' Exposes the TXTID row's VALUEDB as this row's TXTID; getter and setter both go
                ''' through TXTID_Row, so either one creates the TXTID row when it is missing.
                ''' </summary>
                Public Property TXTID As String
                    Get
                        Return TXTID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With TXTID_Row
                            ' Writes only when Compare.String returns False for the stored VALUEDB
                            ' and the new value, and then sets VALUEDB and VALUE to the same
                            ' string; assigning the value already stored leaves VALUE untouched
                            ' even if it was changed on its own.
                            If Compare.String.Invoke(.VALUEDB, Value) = False Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the TXTID row's VALUE, which equals TXTID right after an assignment that
                ''' changed TXTID.
                ''' </summary>
                Public ReadOnly Property TXTID_DESC As String
                    Get
                        Return TXTID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Field table named TXTID holding VALUE plus four further text columns; its REFPKEY holds
        ''' the PKEY of the RECOST02 row it belongs to, per the relation built in RECOST02Table.
        ''' </summary>
        Public Class TXTIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects shared by every TXTIDRow of this table.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            'konstruktor

            Protected Sub New()
                ' Parameterless constructor used by Clone; it builds the columns without a parent
                ' table.
                MyBase.New("TXTID")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()

                InitClass()
            End Sub
            ''' <summary>
            ''' Attaches the table to its RECOST02 parent; unlike RECOST02Table it creates no child
            ''' tables or relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As RECOST02Table)
                MyBase.New("TXTID", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones through the protected constructor, so the table handed to InitClone has
                ' no parent.
                Return InitClone(New TXTIDTable)
            End Function

            ''' <summary>
            ''' Same order as the field declarations: PKEY first, VALUEDB last.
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
            ''' Same key initialisation as RECOST02Table; when the row is created by
            ''' RECOST02Row.TXTID_Row, this PKEY is then replaced by a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier()
                Return result
            End Function
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New TXTIDTable.TXTIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TXTIDTable.TXTIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' FieldTable, in contrast to the ChildTable kind of RECOST02Table.
                    Return enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row; each property casts _container to TXTIDTable, so it needs the row to
            ''' belong to a TXTIDTable.
            ''' </summary>
            Public Class TXTIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As TXTIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, TXTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TXTIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, TXTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, TXTIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, TXTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TXTIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
        Partial Public Class RECOST02RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each row view property casts _container to RECOST02View and reads or writes through
            ''' that view's column, which CreateColumns bound to a source table column.
            ''' </summary>
            <DisplayName("TXTVALUE")>
            Public Property TXTVALUE As String
                Get
                    Return [Get](Of String)(CType(_container, RECOST02View).TXTVALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, RECOST02View).TXTVALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The display name TXTID_DESC matches RECOST02Row.TXTID_DESC, which also returns the
            ''' TXTID row's VALUE.
            ''' </summary>
            <DisplayName("TXTID_DESC")>
            Public Property TXTID_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, RECOST02View).TXTID_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, RECOST02View).TXTID_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Passes straight through the view column bound to TXTID.VALUEFIC, with no comparison
            ''' or second field involved.
            ''' </summary>
            <DisplayName("TXTID_VALUEFIC")>
            Public Property TXTID_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, RECOST02View).TXTID_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, RECOST02View).TXTID_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("TXTID_VALUEQMODE")>
            Public Property TXTID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, RECOST02View).TXTID_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, RECOST02View).TXTID_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("TXTID_VALUEINFOCONDPARAM")>
            Public Property TXTID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, RECOST02View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, RECOST02View).TXTID_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as TXTID, matching RECOST02Row.TXTID, which also reads VALUEDB; this
            ''' setter writes only through the VALUEDB view column and has none of the
            ''' compare-and-copy-to-VALUE step of RECOST02Row.TXTID.
            ''' </summary>
            <DisplayName("TXTID")>
            Public Property TXTID_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, RECOST02View).TXTID_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, RECOST02View).TXTID_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
