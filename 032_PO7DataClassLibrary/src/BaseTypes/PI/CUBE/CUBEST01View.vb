' Defines a parent entity table of CUBEST01 rows, a dependent TXTID child table, and a flat view
' that joins them. CUBEST01Table holds rows keyed by PKEY, and each row reaches its TXTID child
' rows through a relation from PKEY to the child's REFPKEY. CUBEST01View, named "CUBE_CUBEST01",
' presents the parent's TXTVALUE alongside five TXTID columns as one row shape, and
' CUBEST01RowView reads and writes those fields through the view columns. Views are created by
' CUBEST01Table.CreateView, which picks a constructor from the type of the parent row;
' CreateColumns then fetches both tables by name from _tables. On the typed row, TXTID_Row finds
' or creates the child row on demand, and the TXTID setter keeps the child's VALUEDB and VALUE in
' step.
Imports System
Imports DML = ObroFen
Imports CC = ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Namespace BaseTypes.PI.CUBE
    Partial Public Class CUBEST01View
        Inherits DML.Data.Specialized.ModelView
        ''' <summary>
        ''' View column over the parent table's TXTVALUE. The five fields after it map onto columns
        ''' of the TXTID child table, and all six are assigned in CreateColumns.
        ''' </summary>
        Protected _TXTVALUEColumn As DML.Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEColumn As DML.Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEFICColumn As DML.Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEQMODEColumn As DML.Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEINFOCONDPARAMColumn As DML.Data.Generic.ModelColumn(Of String, String)
        Protected _TXTID_VALUEDBColumn As DML.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view over a whole CUBEST01Table with no parent row. CreateView picks this
        ''' constructor when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As CUBEST01Table)
            MyBase.New("CUBE_CUBEST01", mt)
        End Sub

        ''' <summary>
        ''' This constructor and the three after it build a view limited by a parent row and a
        ''' relation. They differ only in the static type of the parent, matching the branches in
        ''' CUBEST01Table.CreateView, and every overload passes the same view name.
        ''' </summary>
        Public Sub New(ByVal parentRow As CUBEView.CUBERowView, ByVal relation As ModelRelation)
            MyBase.New("CUBE_CUBEST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CUBEView.CUBETable.CUBERow, ByVal relation As ModelRelation)
            MyBase.New("CUBE_CUBEST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CUBEST01RowView, ByVal relation As ModelRelation)
            MyBase.New("CUBE_CUBEST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CUBEST01Table.CUBEST01Row, ByVal relation As ModelRelation)
            MyBase.New("CUBE_CUBEST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up both tables by name in _tables, so the view's table set must hold entries keyed
        ''' "CUBEST01" and "TXTID" before this runs. Each view column wraps one table column, and
        ''' the child's columns get a TXTID_ prefix; for example, TXTID's VALUEDB becomes
        ''' TXTID_VALUEDB.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim cubeST01T As CUBEST01Table = _tables.Value("CUBEST01")
            Dim txtIdT As TXTIDTable = _tables.Value("TXTID")
            _TXTVALUEColumn = New DML.Data.Generic.ModelColumn(Of String, String)("TXTVALUE", cubeST01T.TXTVALUEColumn, Nothing, Nothing)
            Columns.Add(_TXTVALUEColumn)
            ' TXTID's VALUE column appears here. CUBEST01RowView gives it the display name
            ' TXTID_DESC, matching CUBEST01Row.TXTID_DESC, which also reads VALUE.
            _TXTID_VALUEColumn = New DML.Data.Generic.ModelColumn(Of String, String)("TXTID_VALUE", txtIdT.VALUEColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEColumn)
            _TXTID_VALUEFICColumn = New DML.Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEFIC", txtIdT.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEFICColumn)
            _TXTID_VALUEQMODEColumn = New DML.Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEQMODE", txtIdT.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEQMODEColumn)
            _TXTID_VALUEINFOCONDPARAMColumn = New DML.Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", txtIdT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the stored value behind CUBEST01Row.TXTID. The row view displays it under
            ' the name TXTID.
            _TXTID_VALUEDBColumn = New DML.Data.Generic.ModelColumn(Of String, String)("TXTID_VALUEDB", txtIdT.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_TXTID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These read-only accessors return the view columns created in CreateColumns. They return
        ''' Nothing until that override has run.
        ''' </summary>
        Public ReadOnly Property TXTVALUEColumn() As DML.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTVALUEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEColumn() As DML.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEFICColumn() As DML.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEQMODEColumn() As DML.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As DML.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TXTID_VALUEDBColumn() As DML.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _TXTID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in the view's row type. The DirectCast throws InvalidCastException if
        ''' the inner row is not a CUBEST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New CUBEST01RowView(Me, DirectCast(innerRow, CUBEST01Table.CUBEST01Row))
        End Function

        ''' <summary>
        ''' Must agree with the type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(CUBEST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Entity table for the parent rows. Its public constructor also builds the TXTID child
        ''' table and the relation that links the two.
        ''' </summary>
        Public Class CUBEST01Table
            Inherits DML.Data.Specialized.ModelTable
            ''' <summary>
            ''' Primary key. InitRow fills it from the row identifier when a row is created through
            ''' NewRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
                }
            Public ReadOnly USERDATZUIDBERColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column, and it defaults to 0 rather than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As DML.Data.Generic.ModelColumn(Of Integer) = New DML.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly TXTVALUEColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("TXTVALUE", Nothing)

            ''' <summary>
            ''' Bare constructor used by Clone. It adds the columns but builds no child table and no
            ''' relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CUBEST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order of these calls matters. CreateChildTables must run before CreateRelation,
            ''' because the relation looks up REFPKEY on the child table by its name TXTID. The
            ''' relation pairs this table's PKEY with TXTID.REFPKEY, which is the same pairing
            ''' TXTID_Row uses for its index lookup.
            ''' </summary>
            Public Sub New(ByVal parentTable As CUBEView.CUBETable)
                MyBase.New("CUBEST01", parentTable)
                AddColumns()
                CreateChildTables()
                CreateRelation("CUBEST01_TXTID", Columns.Column("PKEY"), Me.Column("TXTID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected constructor, so the new table starts with columns only
            ''' before InitClone is applied.
            ''' </summary>
            Public Overrides Function Clone() As DML.Data.ModelTable
                Return InitClone(New CUBEST01Table)
            End Function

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
            ''' Passes Me to the TXTIDTable constructor so that the child table is named TXTID under
            ''' this parent. An override must still leave a TXTID child with a REFPKEY column, or
            ''' the CreateRelation call in the constructor cannot find it.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim txtidTable As New TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a root
            ''' view over the whole table, and each of the four known row types gives a view
            ''' restricted by parentRelation. Any other type falls back to the base implementation.
            ''' The checks run in order, so a type that matches an earlier branch never reaches a
            ''' later one.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As DML.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CUBEST01View(Me)
                ElseIf TypeOf parentRow Is CUBEView.CUBERowView Then
                    Return New CUBEST01View(DirectCast(parentRow, CUBEView.CUBERowView), parentRelation)
                ElseIf TypeOf parentRow Is CUBEView.CUBETable.CUBERow Then
                    Return New CUBEST01View(DirectCast(parentRow, CUBEView.CUBETable.CUBERow), parentRelation)
                ElseIf TypeOf parentRow Is CUBEST01RowView Then
                    Return New CUBEST01View(DirectCast(parentRow, CUBEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CUBEST01Table.CUBEST01Row Then
                    Return New CUBEST01View(DirectCast(parentRow, CUBEST01Table.CUBEST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds the primary key with the row's identifier, so every row made by NewRow has a
            ''' PKEY before it is added.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As DML.Data.ModelRow) As DML.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CUBEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(CUBEST01Row)
                End Get
            End Property
            ''' <summary>
            ''' Reported as an entity, in contrast to TXTIDTable, which reports Dependant.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Entity
                End Get
            End Property

            ''' <summary>
            ''' Typed parent row. Each property casts _container to CUBEST01Table to reach its
            ''' column, so the row must belong to a table of that type.
            ''' </summary>
            Public Class CUBEST01Row
                Inherits DML.Data.ModelRow
                Public Sub New(ByVal table As CUBEST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CUBEST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CUBEST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CUBEST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CUBEST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CUBEST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CUBEST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CUBEST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CUBEST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CUBEST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CUBEST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, CUBEST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, CUBEST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property TXTVALUE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CUBEST01Table).TXTVALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, CUBEST01Table).TXTVALUEColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Find-or-create lookup. It searches the TXTID child rows whose REFPKEY equals
                ''' this row's PKEY through the index on REFPKEY and returns the first match. When
                ''' there is no match, even a plain read adds a new child row. Example: a parent
                ''' with PKEY P and no child gets a new TXTID row with REFPKEY P, and the next read
                ''' finds that row in the index.
                ''' </summary>
                Public ReadOnly Property TXTID_Row() As TXTIDTable.TXTIDRow
                    Get
                        Dim cCont As TXTIDTable = GetSafeChildTableProperties("TXTID")
                        Dim result As DML.Data.Collections.ModelRowCollection = cCont.IndexContainer.GetIndex(New DML.Data.ModelColumn() {cCont.REFPKEYColumn}).Rows(PKEY)
                        ' If several child rows share this REFPKEY, only the first row the index
                        ' returns is used.
                        If result.Count <> 0 Then Return result(0)
                        Dim cRow As TXTIDTable.TXTIDRow = cCont.NewRow
                        ' Replaces the PKEY that InitRow set from the row identifier with a new
                        ' GUID in "N" format, which is 32 hex digits with no hyphens.
                        cRow.PKEY = System.Guid.NewGuid.ToString("N")
                        ' Setting REFPKEY to the parent's PKEY is what lets the index lookup above
                        ' find this row on later reads.
                        cRow.REFPKEY = PKEY
                        cCont.AddRow(cRow)
                        Return cRow
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child's stored value VALUEDB. Both the getter and the setter go
                ''' through TXTID_Row, so either one creates the child row if it is missing.
                ''' </summary>
                Public Property TXTID() As String
                    Get
                        Return TXTID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With TXTID_Row
                            ' Writes only when the comparison of the old and new values returns
                            ' False. Otherwise the child row is left as it is.
                            If Not CC.Compare.[String].Invoke(.VALUEDB, value) Then
                                ' VALUE receives the same text as VALUEDB, so any description
                                ' already in VALUE is replaced. TXTID_DESC then returns the raw
                                ' value until VALUE is changed separately.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads the child's VALUE column. Like TXTID, this creates the child row on first
                ''' access.
                ''' </summary>
                Public ReadOnly Property TXTID_DESC() As String
                    Get
                        Return TXTID_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Dependent table of TXTID values. Its rows point back to CUBEST01Table.PKEY through
        ''' REFPKEY.
        ''' </summary>
        Public Class TXTIDTable
            Inherits DML.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
                }
            ''' <summary>
            ''' Holds the parent's PKEY. TXTID_Row both sets this column and searches its index.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As DML.Data.Generic.ModelColumn(Of Integer) = New DML.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB carries the stored value and VALUE carries the text read as TXTID_DESC. The
            ''' parent's TXTID setter writes both.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As DML.Data.Generic.ModelColumn(Of String) = New DML.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Column-only constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TXTID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Child constructor. Unlike the parent table's constructor, it creates no further
            ''' tables and no relations.
            ''' </summary>
            Public Sub New(ByVal parentTable As CUBEST01Table)
                MyBase.New("TXTID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As DML.Data.ModelTable
                Return InitClone(New TXTIDTable)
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
            ''' Seeds the key in the same way as the parent table. TXTID_Row later overwrites this
            ''' PKEY with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As DML.Data.ModelRow) As DML.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TXTIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(TXTIDRow)
                End Get
            End Property
            ''' <summary>
            ''' Reported as Dependant, in contrast to the Entity kind of CUBEST01Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Dependant
                End Get
            End Property

            ''' <summary>
            ''' Typed child row. Each property casts _container to TXTIDTable to reach its column.
            ''' </summary>
            Public Class TXTIDRow
                Inherits DML.Data.ModelRow
                Public Sub New(ByVal table As TXTIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXTIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXTIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, TXTIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, TXTIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXTIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXTIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXTIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The parent's TXTID property reads and writes this value, and it updates VALUE
                ''' along with it.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TXTIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, TXTIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class CUBEST01RowView
            Inherits DML.Data.ModelRowView
            ''' <summary>
            ''' Row-view properties read and write through the columns of the containing
            ''' CUBEST01View rather than through the typed table rows. This one keeps the parent
            ''' table's name, TXTVALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTVALUE")>
            Public Property TXTVALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CUBEST01View).TXTVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, CUBEST01View).TXTVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as TXTID_DESC because the column is bound to TXTID's VALUE, which
            ''' CUBEST01Row exposes under that name.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_DESC")>
            Public Property TXTID_VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CUBEST01View).TXTID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, CUBEST01View).TXTID_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Passes straight through to TXTID's VALUEFIC. The display name keeps the view
            ''' column's own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
            Public Property TXTID_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CUBEST01View).TXTID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, CUBEST01View).TXTID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
            Public Property TXTID_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CUBEST01View).TXTID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, CUBEST01View).TXTID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
            Public Property TXTID_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CUBEST01View).TXTID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, CUBEST01View).TXTID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as TXTID because the column is bound to VALUEDB, the field behind
            ''' CUBEST01Row.TXTID. This setter goes only through the VALUEDB view column and does
            ''' not contain the VALUE update that CUBEST01Row.TXTID performs.
            ''' </summary>
            <System.ComponentModel.DisplayName("TXTID")>
            Public Property TXTID_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CUBEST01View).TXTID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, CUBEST01View).TXTID_VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
