' Defines a model view over a main table whose rows each own a child table holding one lookup
' value, and exposes that value's fields as flat view columns. S039ST01Table holds the key and
' reference columns. It creates the FEGRUID child table and relates its own PKEY to the child's
' REFPKEY. S039ST01View then builds its five columns by pointing at the child table's value
' columns, and NewRow wraps each inner row as an S039ST01RowView. CreateView picks the view
' constructor that matches the runtime type of the parent row. On the table row, reading FEGRUID,
' FEGRUID_DESC or FEGRUID_Row fetches the first child row whose REFPKEY equals the row's PKEY, and
' adds one when none exists, so even reads can add rows.
Imports PO7DataClassLibrary.BaseTypes.PO.S000
Imports PO7DataClassLibrary.BaseTypes.OPN
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants.PO
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.S039

    Partial Public Class S039ST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

        ''' <summary>
        ''' Five view columns, each mapped in CreateColumns onto the matching value column of the
        ''' FEGRUID child table and exposed through the read-only properties below; they stay
        ''' Nothing until CreateColumns has run.
        ''' </summary>
        Protected _FEGRUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region ' Columns

#Region "Constructors"

        ''' <summary>
        ''' Builds the top-level view directly over the table; the other constructors bind the view
        ''' to a parent row through a relation, and all of them pass the same view name
        ''' "S039_S039ST01" to the base.
        ''' </summary>
        Public Sub New(mt As S039ST01Table)
            MyBase.New("S039_S039ST01", mt)
        End Sub

        ''' <summary>
        ''' One overload for each of the four parent row types CreateView can pass in; each hands
        ''' the parent row and relation unchanged to the base constructor.
        ''' </summary>
        Public Sub New(parentRow As S039View.S039RowView, relation As ModelRelation)
            MyBase.New("S039_S039ST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S039View.S039Table.S039Row, relation As ModelRelation)
            MyBase.New("S039_S039ST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S039ST01RowView, relation As ModelRelation)
            MyBase.New("S039_S039ST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S039ST01Table.S039ST01Row, relation As ModelRelation)
            MyBase.New("S039_S039ST01", parentRow, relation)
        End Sub

#End Region ' Constructors


#Region "IModelView Implementation"

        Protected Overrides Sub CreateColumns()
            ' Fetches the child table by the name "FEGRUID", under which S039ST01Table created it;
            ' if the entry is not a FEGRUIDTable, the CType throws InvalidCastException.
            Dim IDX As FEGRUIDTable = CType(Tables("FEGRUID"), FEGRUIDTable)

            ' Each view column takes the child column's name with the prefix FEGRUID_, so VALUEDB
            ' becomes FEGRUID_VALUEDB, and is added to Columns in the same order as the fields
            ' above.
            _FEGRUID_VALUEColumn = New ModelColumn(Of String, String)("FEGRUID_VALUE", IDX.VALUEColumn, Nothing, Nothing)
            Columns.Add(_FEGRUID_VALUEColumn)
            _FEGRUID_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEFIC", IDX.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_FEGRUID_VALUEFICColumn)
            _FEGRUID_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEQMODE", IDX.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_FEGRUID_VALUEQMODEColumn)
            _FEGRUID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEINFOCONDPARAM", IDX.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_FEGRUID_VALUEINFOCONDPARAMColumn)
            _FEGRUID_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRUID_VALUEDB", IDX.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_FEGRUID_VALUEDBColumn)
        End Sub

#End Region ' IModelView Implementation

#Region "Properties"

        Public ReadOnly Property FEGRUID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "ModelTable"

        ''' <summary>
        ''' The DirectCast throws InvalidCastException unless the inner row is an S039ST01Row, which
        ''' holds for rows made by S039ST01Table.NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New S039ST01RowView(Me, DirectCast(innerRow, S039ST01Table.S039ST01Row))
        End Function

#End Region ' ModelTable

#Region "Public Overrides"

        ''' <summary>
        ''' Reports the wrapper type that NewRow creates, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S039ST01RowView)
            End Get
        End Property


#End Region ' Public Overrides


#Region "Table Classes"

        ''' <summary>
        ''' Main table of the view: each row carries a PKEY, reference keys and an IDX, and owns
        ''' FEGRUID child rows linked through their REFPKEY.
        ''' </summary>
        Public Class S039ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged IsPKey here; NewRow passes every new row through InitRow,
            ''' which writes the row identifier into the primary key column.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX defaults to 0, unlike the string columns, which default to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Bare constructor used by Clone: it adds the columns but, unlike the public
            ''' constructor, creates no FEGRUID child table and no relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S039ST01")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As S039View.S039Table)
                MyBase.New("S039ST01", parentTable)
                AddColumns()
                CreateChildTables()
                ' Links this table's PKEY to the child's REFPKEY; it must run after AddColumns and
                ' CreateChildTables because both ends are looked up by name and must already
                ' exist.
                CreateRelation("S039ST01_FEGRUID", Columns.Column("PKEY"), Column("FEGRUID", "REFPKEY"), True)
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New S039ST01Table())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub

            Protected Overridable Sub CreateChildTables()
                ' The local is not used again; the child table is reached later only by the name
                ' "FEGRUID", through Tables, Column and GetSafeChildTableProperties, so those
                ' lookups depend on Me being passed here.
                Dim xFEGRUIDTable As New FEGRUIDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow: Nothing gives a
            ''' top-level view over this table, each of the four known row types gets its own
            ''' overload, and any other type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S039ST01View(Me)
                ElseIf TypeOf parentRow Is S039View.S039RowView Then
                    Return New S039ST01View(DirectCast(parentRow, S039View.S039RowView), parentRelation)
                ElseIf TypeOf parentRow Is S039View.S039Table.S039Row Then
                    Return New S039ST01View(DirectCast(parentRow, S039View.S039Table.S039Row), parentRelation)
                ElseIf TypeOf parentRow Is S039ST01View.S039ST01RowView Then
                    Return New S039ST01View(DirectCast(parentRow, S039ST01View.S039ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is S039ST01View.S039ST01Table.S039ST01Row Then
                    Return New S039ST01View(DirectCast(parentRow, S039ST01View.S039ST01Table.S039ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the primary key with the row's RowIdentifier, so every row made through
                ' NewRow has a key before it is added; FEGRUID_Row later replaces the child's key
                ' with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New S039ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(S039ST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' MAIN marks this as the main table, while the FEGRUID child table reports
                    ' ONE_TO_MANY.
                    Return PatConstants.enumTableKind.MAIN
                End Get
            End Property

#Region "Table Row"

            ''' <summary>
            ''' Typed row of S039ST01Table; each property reads or writes its column through the
            ''' base Get and Set after casting the container to S039ST01Table, so access throws
            ''' InvalidCastException if the row sits in any other container.
            ''' </summary>
            Public Class S039ST01Row
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"

                Public Sub New(table As S039ST01Table)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Columns"

                Public Property PKEY As String
                    Get
                        Return [Get](CType(Me._container, S039ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, S039ST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](CType(Me._container, S039ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, S039ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](CType(Me._container, S039ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, S039ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(Me._container, S039ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, S039ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(Me._container, S039ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, S039ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(Me._container, S039ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(Me._container, S039ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create accessor for the single FEGRUID child row of this row; reading it
                ''' may add a row to the child table.
                ''' </summary>
                Public ReadOnly Property FEGRUID_Row As FEGRUIDTable.FEGRUIDRow
                    Get
                        Dim result As FEGRUIDTable.FEGRUIDRow
                        ' The local named IDX is the child table, and it hides the row's IDX
                        ' property inside this getter.
                        Dim IDX As FEGRUIDTable = CType(GetSafeChildTableProperties("FEGRUID"), FEGRUIDTable)
                        ' Uses the child table's index on REFPKEY to collect every child row whose
                        ' REFPKEY equals this row's PKEY.
                        Dim ROWS As ObroFen.Data.Collections.ModelRowCollection = IDX.IndexContainer.GetIndex(IDX.REFPKEYColumn).Rows(PKEY)
                        ' When nothing matches, a child row is created: NewRow seeds its key with
                        ' a RowIdentifier, which is then replaced by a new GUID in "N" format (32
                        ' hex digits, no hyphens), and REFPKEY is set to this PKEY before AddRow,
                        ' so the row fits the relation built in the table constructor.
                        If ROWS.Count = 0 Then
                            result = CType(IDX.NewRow, FEGRUIDTable.FEGRUIDRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N") : result.REFPKEY = PKEY
                            IDX.AddRow(result)
                        Else
                            ' With one or more matches, only the first is used; any further child
                            ' rows with the same REFPKEY are ignored here.
                            result = CType(ROWS.Item(0), FEGRUIDTable.FEGRUIDRow)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child row's VALUEDB; the getter creates the child row if it is
                ''' missing, so even a read can change the child table.
                ''' </summary>
                Public Property FEGRUID As String
                    Get
                        Return FEGRUID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With FEGRUID_Row
                            ' Writes only when Compare.String reports the stored and new values as
                            ' different, and then sets VALUEDB and VALUE together; setting "X"
                            ' over "Y" makes both FEGRUID and FEGRUID_DESC return "X", while
                            ' setting "X" again writes nothing.
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value : .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE from the same child row, which the FEGRUID setter keeps equal to
                ''' VALUEDB whenever it writes.
                ''' </summary>
                Public ReadOnly Property FEGRUID_DESC As String
                    Get
                        Return FEGRUID_Row.VALUE
                    End Get
                End Property


#End Region ' Columns

            End Class

#End Region ' Table Row

        End Class

        ''' <summary>
        ''' Child table keyed by PKEY and tied to its S039ST01 row by REFPKEY; its value columns are
        ''' what S039ST01View shows as its FEGRUID_ columns.
        ''' </summary>
        Public Class FEGRUIDTable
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
            ''' Bare constructor for Clone, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRUID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes the parent to the base under the name "FEGRUID"; unlike the parent table, it
            ''' creates no child tables or relations, because the relation to it is built by
            ''' S039ST01Table.
            ''' </summary>
            Public Sub New(parentTable As S039ST01Table)
                MyBase.New("FEGRUID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FEGRUIDTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same key seeding as S039ST01Table.InitRow: the row identifier becomes the
                ' primary key until a caller overwrites it.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FEGRUIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRUIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports ONE_TO_MANY, although S039ST01Row.FEGRUID_Row only ever reads the
                    ' first matching row.
                    Return PatConstants.enumTableKind.ONE_TO_MANY
                End Get
            End Property

#Region "Table Row"

            ''' <summary>
            ''' Typed row of FEGRUIDTable, using the same Get and Set accessor pattern with the
            ''' container cast to FEGRUIDTable.
            ''' </summary>
            Public Class FEGRUIDRow
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"

                Public Sub New(table As FEGRUIDTable)
                    MyBase.New(table)
                End Sub

#End Region

#Region "Columns"

                Public Property PKEY As String
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, FEGRUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, FEGRUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(Me._container, FEGRUIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, FEGRUIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, FEGRUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, FEGRUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, FEGRUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value the parent row's FEGRUID property reads and compares
                ''' against; its setter writes VALUE alongside it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(Me._container, FEGRUIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(Me._container, FEGRUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

#End Region ' Table Classes

#Region "Row Classes"

        Partial Public Class S039ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Shown under the name FEGRUID_DESC, which matches the S039ST01Row property that also
            ''' reads the child's VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRUID_DESC")>
            Public Property FEGRUID_VALUE As String
                Get
                    ' View row properties go through the view's own FEGRUID_ columns, with the
                    ' container cast to S039ST01View, not through the S039ST01Row accessors.
                    Return [Get](CType(Me._container, S039ST01View).FEGRUID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, S039ST01View).FEGRUID_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FEGRUID_VALUEFIC")>
            Public Property FEGRUID_VALUEFIC As String
                Get
                    Return [Get](CType(Me._container, S039ST01View).FEGRUID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, S039ST01View).FEGRUID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FEGRUID_VALUEQMODE")>
            Public Property FEGRUID_VALUEQMODE As String
                Get
                    Return [Get](CType(Me._container, S039ST01View).FEGRUID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, S039ST01View).FEGRUID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FEGRUID_VALUEINFOCONDPARAM")>
            Public Property FEGRUID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(Me._container, S039ST01View).FEGRUID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, S039ST01View).FEGRUID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown under the name FEGRUID, which matches the S039ST01Row property that also reads
            ''' the child's VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRUID")>
            Public Property FEGRUID_VALUEDB As String
                Get
                    Return [Get](CType(Me._container, S039ST01View).FEGRUID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, S039ST01View).FEGRUID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region ' Row Classes

    End Class

End Namespace
