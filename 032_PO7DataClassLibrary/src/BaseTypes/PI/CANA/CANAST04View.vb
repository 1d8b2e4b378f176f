' Defines a view over CANAST04 records that flattens each record's linked RECOID child row into
' five string columns. CANAST04Table holds the parent rows. When it is built with a CANA parent
' table, it also creates a RECOIDTable and a relation from its PKEY to the child's REFPKEY.
' CANAST04Row reaches its child through RECOID_Row, which looks the child up by index and adds one
' when none exists, so RECOID and RECOID_DESC have a row to read from. CreateColumns maps the
' view's RECOID_* columns onto the child table's columns, and CANAST04RowView exposes them as
' typed properties with display names.
Option Infer Off
Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants


Namespace BaseTypes.PI.CANA

    Partial Public Class CANAST04View
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Columns"

        ''' <summary>
        ''' View columns, one per RECOID value column. They are assigned in CreateColumns, and the
        ''' read-only properties below return whatever these fields hold at that moment.
        ''' </summary>
        Protected _RECOID_VALUEColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _RECOID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region


#Region "Constructors"

        ''' <summary>
        ''' Builds a view over the whole table with no parent filter; CANAST04Table.CreateView uses
        ''' this overload when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As CANAST04Table)
            MyBase.New("CANA_CANAST04", mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads differ only in the parent's type. They let CreateView pass a
        ''' CANA row or row view, or a CANAST04 row or row view, together with the relation that
        ''' links it. All of them give the base the same view name as the table overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANAView.CANARowView, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST04", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAView.CANATable.CANARow, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST04", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAST04RowView, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST04", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAST04Table.CANAST04Row, ByVal relation As ModelRelation)
            MyBase.New("CANA_CANAST04", parentRow, relation)
        End Sub


#End Region

#Region "CreateColumns"

        ''' <summary>
        ''' Runs against the table set already held in _tables; its RECOID entry must be a
        ''' RECOIDTable, otherwise the CType below throws.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim mt1 As RECOIDTable = CType(_tables.Value("RECOID"), RECOIDTable)
            ' Each view column gets a RECOID_ prefix and is bound to the child-table column it
            ' reads, so one view row shows values taken from the linked RECOID row.
            _RECOID_VALUEColumn = New ModelColumn(Of String, String)("RECOID_VALUE", mt1.VALUEColumn)
            Columns.Add(_RECOID_VALUEColumn)

            _RECOID_VALUEFICColumn = New ModelColumn(Of String, String)("RECOID_VALUEFIC", mt1.VALUEFICColumn)
            Columns.Add(_RECOID_VALUEFICColumn)

            _RECOID_VALUEQMODEColumn = New ModelColumn(Of String, String)("RECOID_VALUEQMODE", mt1.VALUEQMODEColumn)
            Columns.Add(_RECOID_VALUEQMODEColumn)

            _RECOID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RECOID_VALUEINFOCONDPARAM", mt1.VALUEINFOCONDPARAMColumn)
            Columns.Add(_RECOID_VALUEINFOCONDPARAMColumn)

            _RECOID_VALUEDBColumn = New ModelColumn(Of String, String)("RECOID_VALUEDB", mt1.VALUEDBColumn)
            Columns.Add(_RECOID_VALUEDBColumn)
        End Sub

#End Region


#Region "Column Properties"

        ''' <summary>
        ''' Read-only accessors that CANAST04RowView uses to find the column behind each of its
        ''' properties.
        ''' </summary>
        Public ReadOnly Property RECOID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property RECOID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _RECOID_VALUEDBColumn
            End Get
        End Property

#End Region


#Region "NewRow"

        ''' <summary>
        ''' Wraps each inner row in a CANAST04RowView; the cast requires the inner row to be a
        ''' CANAST04Row, which is what CANAST04Table.NewRow produces.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New CANAST04RowView(Me, CType(innerRow, CANAST04Table.CANAST04Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow creates, not the underlying table row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(CANAST04RowView)
            End Get
        End Property

#End Region


#Region "CANAST04Table"

        ''' <summary>
        ''' Parent table of the view: one row per CANAST04 record, with the RECOID child attached by
        ''' the full constructor.
        ''' </summary>
        Public Class CANAST04Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key. InitRow fills it for each new row, and the CANAST04_RECOID
            ''' relation matches it against RECOID.REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only integer column and defaults to 0; the string columns default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Used by Clone: it builds the columns but creates no child table and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CANAST04")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As CANAView.CANATable)
                MyBase.New("CANAST04", parentTable)
                AddColumns()
                ' The child table must exist before the relation is created, because
                ' CreateRelation looks up RECOID's REFPKEY column by table and column name.
                CreateChildTables()
                ' Links each CANAST04 row's PKEY to the RECOID rows whose REFPKEY equals it;
                ' RECOID_Row keeps this pairing when it sets REFPKEY on a new child.
                MyBase.CreateRelation("CANAST04_RECOID", MyBase.Columns.Column("PKEY"), MyBase.Column("RECOID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the parameterless constructor, so any child tables or relations on the
            ''' copy depend on what InitClone carries over.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CANAST04Table())
            End Function

            ''' <summary>
            ''' Both constructors call this first, before any step that looks up columns by name.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The new RECOIDTable is not stored in a field here; its only tie to this table is the
            ''' parent passed to its constructor. The method is overridable so a subclass can attach
            ''' further child tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As New RECOIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow. Nothing gives a view
            ''' of the whole table, and the four known row types give a view tied to parentRelation.
            ''' For example, a CANAST04Row parent reaches the last specific branch and yields a
            ''' CANAST04View built from that row and relation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    result = New CANAST04View(Me)
                ElseIf TypeOf parentRow Is CANAView.CANARowView Then
                    result = New CANAST04View(CType(parentRow, CANAView.CANARowView), parentRelation)
                ElseIf TypeOf parentRow Is CANAView.CANATable.CANARow Then
                    result = New CANAST04View(CType(parentRow, CANAView.CANATable.CANARow), parentRelation)
                ElseIf TypeOf parentRow Is CANAST04RowView Then
                    result = New CANAST04View(CType(parentRow, CANAST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is CANAST04Row Then
                    result = New CANAST04View(CType(parentRow, CANAST04Row), parentRelation)
                Else
                    ' Any other parent type is left to the base implementation.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

            ''' <summary>
            ''' Gives every new row its RowIdentifier as primary key, so a row has a PKEY before it
            ''' is added to the table.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' New rows pass through InitRow so that PKEY is set. Adding the row to the table is
            ''' left to the caller, as RECOID_Row does with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CANAST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(CANAST04Row)
                End Get
            End Property

            ''' <summary>
            ''' Returns enumTableKind value 1, while RECOIDTable returns value 2.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return CType(1, enumTableKind)
                End Get
            End Property


            ''' <summary>
            ''' Typed row whose properties read and write through the owning table's column fields;
            ''' _container must be a CANAST04Table or each cast throws.
            ''' </summary>
            Public Class CANAST04Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CANAST04Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, CANAST04Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, CANAST04Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, CANAST04Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, CANAST04Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, CANAST04Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, CANAST04Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, CANAST04Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, CANAST04Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, CANAST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, CANAST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor; the column declares 0 as its default.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, CANAST04Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(CType(_container, CANAST04Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the RECOID child of this row and creates it if it is absent. It searches
                ''' the child table's REFPKEY index for this row's PKEY and takes the first match.
                ''' With no match, it builds a new row, replaces the RowIdentifier key from InitRow
                ''' with a fresh GUID, points REFPKEY at this PKEY and adds the row. Reading this
                ''' property can therefore add a row to the child table.
                ''' </summary>
                Public ReadOnly Property RECOID_Row As RECOIDTable.RECOIDRow
                    Get
                        Dim result As RECOIDTable.RECOIDRow
                        Dim childTable As RECOIDTable = CType(MyBase.GetSafeChildTableProperties("RECOID"), RECOIDTable)
                        ' If several child rows share this PKEY, only the first row in the index
                        ' result is used.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            result = CType(rows(0), RECOIDTable.RECOIDRow)
                        Else
                            result = CType(childTable.NewRow(), RECOIDTable.RECOIDRow)
                            ' Format N writes the GUID as 32 hexadecimal digits with no hyphens.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' RECOID is the stored value (VALUEDB). Reading it goes through RECOID_Row, so it
                ''' can create an empty child row as a side effect.
                ''' </summary>
                Public Property RECOID As String
                    Get
                        Return RECOID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As RECOIDTable.RECOIDRow = RECOID_Row
                        ' Writes only when Compare.String reports the values as different, so
                        ' setting an equal value leaves the child unchanged. Otherwise both
                        ' VALUEDB and VALUE receive the new value. For example, setting A over B
                        ' makes VALUEDB and VALUE both A, so RECOID_DESC shows A until VALUE is
                        ' changed some other way.
                        If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        ' Clears only the local reference; the child row stays in its table.
                        row = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE from the child row; the RECOID setter keeps VALUE equal to VALUEDB
                ''' whenever it writes.
                ''' </summary>
                Public ReadOnly Property RECOID_DESC As String
                    Get
                        Return RECOID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

#End Region


#Region "RECOIDTable"

        ''' <summary>
        ''' Child table holding the value record for each CANAST04 row, keyed by its own PKEY and
        ''' linked back through REFPKEY. VALUEDB holds the stored value and VALUE the one shown as
        ''' RECOID_DESC.
        ''' </summary>
        Public Class RECOIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone: it adds the columns but takes no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("RECOID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Takes the CANAST04 table as parent. Unlike the parent table, it creates no child
            ''' tables or relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As CANAST04Table)
                MyBase.New("RECOID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New RECOIDTable())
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
            End Sub

            ''' <summary>
            ''' Sets PKEY from RowIdentifier. When RECOID_Row creates a child, it overwrites this
            ''' key with a GUID straight after NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RECOIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(RECOIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns enumTableKind value 2, which differs from the parent table's value 1.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property


            ''' <summary>
            ''' Typed child row; every accessor casts _container to RECOIDTable, so the row must
            ''' belong to one.
            ''' </summary>
            Public Class RECOIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As RECOIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, RECOIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, RECOIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, RECOIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, RECOIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(CType(_container, RECOIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(CType(_container, RECOIDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE backs CANAST04Row.RECOID_DESC and the view column RECOID_VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, RECOIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, RECOIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, RECOIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, RECOIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, RECOIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, RECOIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, RECOIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, RECOIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs CANAST04Row.RECOID and the view column RECOID_VALUEDB.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, RECOIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, RECOIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region


#Region "CANAST04RowView"

        ''' <summary>
        ''' Row wrapper created by CANAST04View.NewRow. Each property reads or writes through the
        ''' view column of the same name, cast to ModelColumn(Of String) for the typed Get and Set
        ''' calls.
        ''' </summary>
        Public Class CANAST04RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The display name differs from the property name: this column maps to VALUE, which
            ''' CANAST04Row exposes as RECOID_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("RECOID_DESC")>
            Public Property RECOID_VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RECOID_VALUEFIC")>
            Public Property RECOID_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RECOID_VALUEQMODE")>
            Public Property RECOID_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("RECOID_VALUEINFOCONDPARAM")>
            Public Property RECOID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as RECOID because this column maps to VALUEDB, which CANAST04Row.RECOID reads
            ''' and writes.
            ''' </summary>
            <System.ComponentModel.DisplayName("RECOID")>
            Public Property RECOID_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, CANAST04View).RECOID_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

#End Region


    End Class

End Namespace
