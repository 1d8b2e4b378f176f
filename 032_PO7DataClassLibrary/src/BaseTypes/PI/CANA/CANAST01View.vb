' Presents rows of the CANAST01 table as one flat view, together with values from the CUBEID child
' table. CANAST01Table defines the parent columns, creates the CUBEID table and relates its own
' PKEY to CUBEID.REFPKEY. CreateView then picks the view constructor that matches the kind of
' parent row it receives. Each CANAST01Row finds its CUBEID child through an index on REFPKEY and
' creates one when none exists, so even reading CUBEID or CUBEID_DESC can add a row. The view's
' own columns are built in CreateColumns from the CUBEID table's columns, and CANAST01RowView
' reads and writes through them.
Option Strict On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PI.CANA

Namespace BaseTypes.PI.CANA
    Partial Public Class CANAST01View
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' View columns that map CUBEID table columns into this view. They stay Nothing until
        ''' CreateColumns assigns them, and the read-only ...Column properties below return them
        ''' unchanged.
        ''' </summary>
        Protected _CUBEID_VALUEColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CUBEID_VALUEDBColumn As ModelColumn(Of String, String)


        ''' <summary>
        ''' Builds a view over a whole CANAST01Table with no parent row; CreateView uses it when
        ''' parentRow is Nothing. Every constructor gives the base class the same view name,
        ''' "CANA_CANAST01".
        ''' </summary>
        Public Sub New(ByVal mt As CANAST01View.CANAST01Table)
            MyBase.New("CANA_CANAST01", CType(mt, ObroFen.Data.Specialized.ModelTable))


        End Sub
        ''' <summary>
        ''' Builds a view bound to a CANA parent row view and the relation that links it. This
        ''' overload and the next three differ only in the parent type they accept, and CreateView
        ''' chooses among them by testing that type.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANAView.CANARowView, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST01", CType(parentRow, ModelRowBase), relation)


        End Sub

        Public Sub New(ByVal parentRow As CANAView.CANATable.CANARow, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST01", CType(parentRow, ModelRowBase), relation)


        End Sub


        ''' <summary>
        ''' Overload for a CANAST01 row view as parent, so views of this table can nest under rows
        ''' of the same table. The row is only cast to ModelRowBase before it reaches the base
        ''' constructor.
        ''' </summary>
        Public Sub New( _
                ByVal parentRow As CANAST01View.CANAST01RowView, _
                ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST01", CType(parentRow, ModelRowBase), relation)


        End Sub

        Public Sub New( _
                ByVal parentRow As CANAST01View.CANAST01Table.CANAST01Row, _
                ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST01", CType(parentRow, ModelRowBase), relation)


        End Sub

        ''' <summary>
        ''' Takes the CUBEID table registered in _tables and wraps five of its columns as view
        ''' columns with a CUBEID_ prefix; CUBEID's PKEY, REFPKEY and IDX are not exposed. If the
        ''' "CUBEID" entry is some other table type, the cast throws.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim _SCHMTable As CANAST01View.CUBEIDTable = CType(_tables.Item("CUBEID"), CANAST01View.CUBEIDTable)

            _CUBEID_VALUEColumn = New ModelColumn(Of String, String)("CUBEID_VALUE", _SCHMTable.VALUEColumn)
            Me.Columns.Add(_CUBEID_VALUEColumn)

            _CUBEID_VALUEFICColumn = New ModelColumn(Of String, String)("CUBEID_VALUEFIC", _SCHMTable.VALUEFICColumn)
            Me.Columns.Add(_CUBEID_VALUEFICColumn)

            _CUBEID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CUBEID_VALUEQMODE", _SCHMTable.VALUEQMODEColumn)
            Me.Columns.Add(_CUBEID_VALUEQMODEColumn)

            _CUBEID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CUBEID_VALUEINFOCONDPARAM", _SCHMTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_CUBEID_VALUEINFOCONDPARAMColumn)

            ' VALUEDB is mapped last. CANAST01RowView shows this column under the display name
            ' "CUBEID", the name of the row property that reads VALUEDB.
            _CUBEID_VALUEDBColumn = New ModelColumn(Of String, String)("CUBEID_VALUEDB", _SCHMTable.VALUEDBColumn)
            Me.Columns.Add(_CUBEID_VALUEDBColumn)

        End Sub

        Public ReadOnly Property CUBEID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CUBEID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CUBEID_VALUEDBColumn
            End Get
        End Property



        ''' <summary>
        ''' Wraps a base row in the typed row view. The cast throws InvalidCastException unless the
        ''' inner row is a CANAST01Row, so this view only works over rows from CANAST01Table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New CANAST01View.CANAST01RowView(Me, CType(innerRow, CANAST01View.CANAST01Table.CANAST01Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CANAST01View.CANAST01RowView)
            End Get
        End Property


        ''' <summary>
        ''' Typed table for CANAST01 rows: six columns with PKEY as the primary key. When it is
        ''' built with a parent CANA table, it also gets the CUBEID child table and the relation to
        ''' it.
        ''' </summary>
        Public Class CANAST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key column. InitRow fills it from the row identifier, and CUBEID.REFPKEY
            ''' values point back to it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)

            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Int32)


            ''' <summary>
            ''' Parentless constructor used by Clone. It adds the columns but creates no child table
            ''' and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CANAST01")

                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Constructor used when the table belongs to a CANA table. The order matters: columns
            ''' are added before CreateRelation reads PKEY from Me.Columns, and the child table is
            ''' created before Me.Column("CUBEID", "REFPKEY") looks it up by table name.
            ''' </summary>
            Public Sub New(ByVal parentTable As CANAView.CANATable)
                MyBase.New("CANAST01", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                AddColumns()
                CreateChildTables()
                ' Links this table's PKEY to CUBEID.REFPKEY under the name "CANAST01_CUBEID".
                ' CUBEID_Row on each row matches the same two columns through an index on REFPKEY.
                MyBase.CreateRelation( _
                     "CANAST01_CUBEID", _
                     Me.Columns.Item("PKEY"), _
                     Me.Column("CUBEID", "REFPKEY"), _
                     True)

                ' InitClass runs last in both constructors, after every column (and here the child
                ' table and relation) is in place.
                InitClass()
            End Sub


            ''' <summary>
            ''' Copies start from the parentless constructor, which itself creates neither the
            ''' CUBEID child table nor the relation. The new table is then handed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CANAST01Table)
            End Function

            ''' <summary>
            ''' Adds the six columns in declaration order. Both constructors call it only after
            ''' every column field has been assigned.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(USERDATZUIDBERColumn)
                Me.Columns.Add(USERDATAENIDBERColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)

            End Sub

            ''' <summary>
            ''' Creates the CUBEID table with this table as its parent. The local is never read
            ''' again, so passing Me to the constructor is the only link made here. Because the
            ''' method is Overridable, a subclass can change it, but the constructor's
            ''' CreateRelation call still expects a table named "CUBEID".
            ''' </summary>
            Protected Overloads Overridable Sub CreateChildTables()
                Dim child As CUBEIDTable
                child = New CANAST01View.CUBEIDTable(Me)


            End Sub


            ''' <summary>
            ''' Chooses a view by the runtime type of parentRow. Nothing gives a table-wide view;
            ''' each of the four known row types gives a view bound to that row and parentRelation;
            ''' any other type goes to the base implementation. TypeOf also matches derived types,
            ''' so the first branch whose type the row derives from wins.
            ''' </summary>
            Public Overrides Function CreateView( _
                 ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase _
                ) As ObroFen.Data.ModelView

                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New CANAST01View(Me)
                ElseIf TypeOf parentRow Is CANAView.CANARowView Then
                    result = New CANAST01View(CType(parentRow, CANAView.CANARowView), parentRelation)
                ElseIf TypeOf parentRow Is CANAView.CANATable.CANARow Then
                    result = New CANAST01View(CType(parentRow, CANAView.CANATable.CANARow), parentRelation)
                ElseIf TypeOf parentRow Is CANAST01View.CANAST01RowView Then
                    result = New CANAST01View( _
                             CType(parentRow, CANAST01View.CANAST01RowView), _
                             parentRelation)
                ElseIf TypeOf parentRow Is CANAST01View.CANAST01Table.CANAST01Row Then
                    result = New CANAST01View( _
                             CType(parentRow, CANAST01View.CANAST01Table.CANAST01Row), _
                             parentRelation)
                Else
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return result
            End Function

            ''' <summary>
            ''' Sets every new row's primary key to its RowIdentifier before the caller sees the
            ''' row. NewRow always passes its rows through here.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CANAST01View.CANAST01Table.CANAST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CANAST01View.CANAST01Table.CANAST01Row)
                End Get
            End Property


            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.nattab
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose properties read and write through the owning CANAST01Table's column
            ''' fields. Every accessor casts _container to CANAST01Table, so it throws if the row
            ''' sits in any other container.
            ''' </summary>
            Public Class CANAST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CANAST01Table)
                    MyBase.New(CType(table, ObroFen.Data.ModelTable))

                End Sub


                ''' <summary>
                ''' Starts as the row identifier set by InitRow. CUBEID_Row looks up the child row
                ''' whose REFPKEY equals this value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CANAST01Table).PKEYColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CANAST01Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CANAST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CANAST01Table).USERDATZUIDBERColumn, Value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CANAST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CANAST01Table).USERDATAENIDBERColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CANAST01Table).REFPKEYColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CANAST01Table).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CANAST01Table).REFPKEYMAINColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CANAST01Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property

                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(CType(Me._container, CANAST01Table).IDXColumn)
                    End Get
                    Set( _
                            ByVal Value As System.Int32)
                        Me.Set(Of System.Int32)(CType(Me._container, CANAST01Table).IDXColumn, Value)
                    End Set
                End Property


                ''' <summary>
                ''' Returns the CUBEID row whose REFPKEY equals this row's PKEY, found through the
                ''' CUBEID table's REFPKEY index. If several rows match, the first is used. If none
                ''' match, a new child is created, given a fresh GUID key and this row's PKEY as
                ''' REFPKEY, and added to the table, so even a read can change the data. Example: a
                ''' row with PKEY "A" and no child gets a CUBEID row with REFPKEY "A" and a
                ''' 32-hex-digit PKEY, and the next call finds that row instead of creating another.
                ''' </summary>
                Public ReadOnly Property CUBEID_Row() As CUBEIDTable.CUBEIDRow
                    Get
                        Dim result As CUBEIDTable.CUBEIDRow
                        Dim table As CUBEIDTable = CType(Me.GetSafeChildTableProperties("CUBEID"), CUBEIDTable)
                        Dim rows As ModelRowCollection = _
                                table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            result = CType(rows(0), CANAST01View.CUBEIDTable.CUBEIDRow)
                        Else
                            ' NewRow has already set PKEY from RowIdentifier through InitRow. The
                            ' next line replaces it with a GUID in "N" format: 32 hex digits, no
                            ' hyphens.
                            result = CType(table.NewRow, CANAST01View.CUBEIDTable.CUBEIDRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' The new row must be added to the table; otherwise later lookups
                            ' would not find it and would create yet another child.
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property


                ''' <summary>
                ''' Reads and writes VALUEDB on the child row. Both directions go through
                ''' CUBEID_Row, so both create the child when it is missing.
                ''' </summary>
                Public Property CUBEID() As String
                    Get
                        Return Me.CUBEID_Row().VALUEDB
                    End Get
                    Set( _
                        ByVal Value As String)
                        With Me.CUBEID_Row
                            ' Writes only when Compare.String reports a difference, and then
                            ' overwrites VALUE with the same text, so CUBEID_DESC matches CUBEID
                            ' afterwards. Example: with VALUEDB "X" and VALUE "Text", setting "Y"
                            ' leaves both as "Y"; setting "X" changes nothing, and VALUE stays
                            ' "Text".
                            If Not (CommonFunctions.Compare.String(.VALUEDB, Value)) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE on the child row. The CUBEID setter sets this equal to VALUEDB
                ''' whenever VALUEDB changes.
                ''' </summary>
                Public ReadOnly Property CUBEID_DESC() As String
                    Get
                        Return Me.CUBEID_Row().VALUE
                    End Get
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Typed table for CUBEID rows, the child of CANAST01Table. It has eight columns, with PKEY
        ''' as the primary key and REFPKEY holding the parent row's PKEY. It creates no child tables
        ''' or relations of its own.
        ''' </summary>
        Public Class CUBEIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Int32)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CUBEID")

                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Constructor called from CANAST01Table.CreateChildTables with that table as the
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As CANAST01View.CANAST01Table)
                MyBase.New("CUBEID", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY")
                PKEYColumn.IsPKey = True
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of System.Int32)("IDX")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CUBEIDTable)
            End Function

            Protected Overloads Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub


            ''' <summary>
            ''' Same rule as the parent table: each new row's PKEY starts as its RowIdentifier.
            ''' CUBEID_Row replaces that value with a GUID straight afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Nothing here adds the row to the table; CUBEID_Row calls AddRow itself after filling
            ''' PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CANAST01View.CUBEIDTable.CUBEIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CANAST01View.CUBEIDTable.CUBEIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return enumTableKind.schmtab
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose accessors cast _container to CUBEIDTable and use that table's column
            ''' fields.
            ''' </summary>
            Public Class CUBEIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CUBEIDTable)
                    MyBase.New(CType(table, ObroFen.Data.ModelTable))

                End Sub


                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CUBEIDTable).PKEYColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CUBEIDTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CUBEIDTable).REFPKEYColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CUBEIDTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(CType(Me._container, CUBEIDTable).IDXColumn)
                    End Get
                    Set( _
                            ByVal Value As System.Int32)
                        Me.Set(Of System.Int32)(CType(Me._container, CUBEIDTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CUBEIDTable).VALUEColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CUBEIDTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CUBEIDTable).VALUEFICColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CUBEIDTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CUBEIDTable).VALUEQMODEColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CUBEIDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CUBEIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CUBEIDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The column that CANAST01Row.CUBEID reads. That property's setter also copies the
                ''' new value into VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, CUBEIDTable).VALUEDBColumn)
                    End Get
                    Set( _
                            ByVal Value As String)
                        Me.Set(Of String)(CType(Me._container, CUBEIDTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class


        Partial Public Class CANAST01RowView
            Inherits ModelRowView


            ''' <summary>
            ''' The display name "CUBEID_DESC" matches CANAST01Row.CUBEID_DESC, which reads the same
            ''' CUBEID VALUE column.
            ''' </summary>
            <System.ComponentModel.DisplayName("CUBEID_DESC")> _
            Public Property CUBEID_VALUE() As String
                Get
                    ' Every accessor in this class casts _container to CANAST01View, so a row view
                    ' must belong to such a view.
                    Return Me.Get(Of String)(CType(Me._container, _
                                                        CANAST01View).CUBEID_VALUEColumn)
                End Get
                Set( _
                        ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, _
                                                    CANAST01View).CUBEID_VALUEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CUBEID_VALUEFIC")> _
            Public Property CUBEID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _
                                                        CANAST01View).CUBEID_VALUEFICColumn)
                End Get
                Set( _
                        ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, _
                                                    CANAST01View).CUBEID_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CUBEID_VALUEQMODE")> _
            Public Property CUBEID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _
                                                        CANAST01View).CUBEID_VALUEQMODEColumn)
                End Get
                Set( _
                        ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, _
                                                    CANAST01View).CUBEID_VALUEQMODEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CUBEID_VALUEINFOCONDPARAM")> _
            Public Property CUBEID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _
                                                        CANAST01View).CUBEID_VALUEINFOCONDPARAMColumn)
                End Get
                Set( _
                        ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, _
                                                    CANAST01View).CUBEID_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "CUBEID", the name of CANAST01Row's property over VALUEDB. This setter
            ''' writes only the view column and does not call CANAST01Row.CUBEID, whose setter is
            ''' what also updates VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("CUBEID")> _
            Public Property CUBEID_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, _
                                                        CANAST01View).CUBEID_VALUEDBColumn)
                End Get
                Set( _
                        ByVal Value As String)
                    Me.Set(Of String)(CType(Me._container, _
                                                    CANAST01View).CUBEID_VALUEDBColumn, Value)
                End Set
            End Property


        End Class

    End Class
End Namespace
