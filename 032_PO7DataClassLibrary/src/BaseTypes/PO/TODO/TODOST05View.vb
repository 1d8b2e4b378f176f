Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.PO.TODO

    Public Class TODOST05View

        Inherits ObroFen.Data.Specialized.ModelView


#Region "Filter Columns"

        ''' <summary>
        ''' All six column fields are assigned only in CreateColumns, each paired with one column of
        ''' a table looked up there. Until CreateColumns runs they are Nothing, and so are the
        ''' properties that return them.
        ''' </summary>
        Protected _TODOST05_BEMERKUNGColumn As ModelColumn(Of String, String)

        Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)


        Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)


        Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)


        Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)


        Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)


#End Region

#Region "Constructors"

        Public Sub New(ByVal mt As TODOST05Table)
            MyBase.New("TODO_TODOST05", mt)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST05", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST05", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST05RowView, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST05", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TODOST05Table.TODOST05Row, ByVal relation As ModelRelation)
            MyBase.New("TODO_TODOST05", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            Dim oTTODOST05Table As TODOST05Table = CType(_tables.Value("TODOST05"), TODOST05Table)

            Dim oTADRSIDTable As ADRSIDTable = CType(_tables.Value("ADRSID"), ADRSIDTable)

            ' Each field is set before its column is added, so the public property and the Columns
            ' collection refer to the same object.
            _TODOST05_BEMERKUNGColumn = New ModelColumn(Of String, String)("TODOST05_BEMERKUNG", oTTODOST05Table.BEMERKUNGColumn)
            Columns.Add(_TODOST05_BEMERKUNGColumn)

            ' The five ADRSID columns are added in the same order in which ADRSIDTable declares
            ' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
            _ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", oTADRSIDTable.VALUEColumn)
            Columns.Add(_ADRSID_VALUEColumn)

            _ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", oTADRSIDTable.VALUEFICColumn)
            Columns.Add(_ADRSID_VALUEFICColumn)

            _ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", oTADRSIDTable.VALUEQMODEColumn)
            Columns.Add(_ADRSID_VALUEQMODEColumn)

            _ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", oTADRSIDTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)

            _ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", oTADRSIDTable.VALUEDBColumn)
            Columns.Add(_ADRSID_VALUEDBColumn)

        End Sub

#End Region

#Region "properties"

        Public ReadOnly Property TODOST05_BEMERKUNGColumn As ModelColumn(Of String, String)
            Get
                Return Me._TODOST05_BEMERKUNGColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ADRSID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._ADRSID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ADRSID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._ADRSID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRSID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._ADRSID_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "Base Overrides"

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TODOST05RowView(Me, DirectCast(innerRow, TODOST05Table.TODOST05Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TODOST05RowView)
            End Get
        End Property

#End Region

        Public Class TODOST05Table

            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"

            ''' <summary>
            ''' Instance field initializers run right after MyBase.New returns. AddColumns, which
            ''' each constructor calls afterwards, therefore finds every column object already
            ''' created.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")

            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")

            ''' <summary>
            ''' IDX is created with a default of 0, so a row that never sets it reports 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly BEMERKUNGColumn As New ModelColumn(Of String)("BEMERKUNG")

#End Region

#Region "constructors"

            ''' <summary>
            ''' Used by Clone. This constructor adds columns only and creates no child tables or
            ''' relations.
            ''' </summary>
            Protected Sub New()
                ' Passes only the table name. Unlike the public constructor, no parent table is
                ' given here.
                MyBase.New("TODOST05")

                AddColumns()
                ' InitClass runs last in every table constructor of this file, after the columns
                ' and, where present, the relations exist.
                InitClass()

            End Sub

            Public Sub New(ByVal parentTable As TODOView.TODOTable)
                MyBase.New("TODOST05", parentTable)

                ' Child tables are built before the relations because CreateRelation looks up
                ' their REFPKEY columns by table name.
                AddColumns()
                CreateChildTables()

                CreateRelation("TODOST05_TODOST05ST01", Me.Columns.Column("PKEY"), Me.Column("TODOST05ST01", "REFPKEY"), True)
                CreateRelation("TODOST05_ADRSID", Me.Columns.Column("PKEY"), Me.Column("ADRSID", "REFPKEY"), True)

                InitClass()

            End Sub


            ''' <summary>
            ''' Each Clone override in this file hands a new instance of its own type, made by the
            ''' protected constructor, to InitClone. This keeps the clone's concrete table type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TODOST05Table)
            End Function

            ''' <summary>
            ''' Adds the seven column fields in their declaration order. Both constructors call it
            ''' before anything else.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)

                Columns.Add(USERDATZUIDBERColumn)

                Columns.Add(USERDATAENIDBERColumn)

                Columns.Add(REFPKEYColumn)

                Columns.Add(REFPKEYMAINColumn)

                Columns.Add(IDXColumn)

                Columns.Add(BEMERKUNGColumn)

            End Sub

            ''' <summary>
            ''' The child tables are created with this table as parent. The local variables are not
            ''' used after construction.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim oTTODOST05ST01Table As New TODOST05ST01View.TODOST05ST01Table(Me)

                Dim oTADRSIDTable As New ADRSIDTable(Me)

            End Sub

            ''' <summary>
            ''' Picks the view constructor by the runtime type of the parent row. Without a parent
            ''' row, the view spans the whole table. Parent types not listed here go to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New TODOST05View(Me)
                End If
                If TypeOf parentRow Is TODOView.TODORowView Then
                    Return New TODOST05View(CType(parentRow, TODOView.TODORowView), parentRelation)
                End If
                If TypeOf parentRow Is TODOView.TODOTable.TODORow Then
                    Return New TODOST05View(CType(parentRow, TODOView.TODOTable.TODORow), parentRelation)
                End If
                ' Rows of this table itself, both view rows and table rows, are accepted as
                ' parents too.
                If TypeOf parentRow Is TODOST05RowView Then
                    Return New TODOST05View(CType(parentRow, TODOST05RowView), parentRelation)
                End If
                If TypeOf parentRow Is TODOST05Table.TODOST05Row Then
                    Return New TODOST05View(CType(parentRow, TODOST05Table.TODOST05Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#End Region

#Region "Table Definitions"

            ''' <summary>
            ''' ADRSIDTable.InitRow follows the same rule, so rows of both tables start with their
            ''' RowIdentifier as primary key.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Every new row gets its primary key from the row's RowIdentifier. Callers that
                ' need a different key overwrite PKEY afterwards, as the child accessors do.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Creates and initializes a row without adding it to the table. Callers such as the
            ''' child accessors fill in its fields and then call AddRow themselves.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TODOST05Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TODOST05Row)
                End Get
            End Property

            ''' <summary>
            ''' This table reports RefTable, while its child ADRSIDTable reports StandardTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.RefTable
                End Get
            End Property

#End Region

#Region "Subclasses TYPED ROW"

            ''' <summary>
            ''' TODOST05 Typed row class
            ''' </summary>
            Public Class TODOST05Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As TODOST05Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TODOST05Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, TODOST05Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TODOST05Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, TODOST05Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TODOST05Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, TODOST05Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TODOST05Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, TODOST05Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TODOST05Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, TODOST05Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column of this row; all the others are strings.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, TODOST05Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, TODOST05Table).IDXColumn, value)
                    End Set
                End Property

                Public Property BEMERKUNG As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TODOST05Table).BEMERKUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, TODOST05Table).BEMERKUNGColumn, value)
                    End Set
                End Property


                Default Public ReadOnly Property TODOST05ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row
                    Get
                        Dim result As TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row
                        Dim childTable As TODOST05ST01View.TODOST05ST01Table = CType(GetSafeChildTableProperties("TODOST05ST01"), TODOST05ST01View.TODOST05ST01Table)
                        ' Finds children by value, through the index on REFPKEY keyed with this
                        ' row's PKEY, rather than by walking the relation object. Positions follow
                        ' the order of that collection.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' Example: with 2 matching children, rowIndex 1 returns the second one.
                        ' rowIndex 2 fails this test and falls through to ensureRow.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row)
                        End If
                        If ensureRow Then
                            ' Appends rows until the requested position exists. Each row gets IDX
                            ' equal to its position, so IDX stays dense. For example, with 1
                            ' existing row and rowIndex 3, rows with IDX 1, 2 and 3 are added and
                            ' the one with IDX 3 is returned. The loop condition rereads
                            ' rows.Count, so it ends only if the indexed collection grows with
                            ' each AddRow.
                            Do
                                result = CType(childTable.NewRow, TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row)
                                ' Overwrites the key InitRow assigned with a fresh GUID in "N"
                                ' format (32 hex digits, no hyphens), so every child row gets its
                                ' own key.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' The link to this row is set before AddRow, so the REFPKEY index
                                ' can place the new row under this parent.
                                result.REFPKEY = Me.PKEY
                                ' rows.Count is read before AddRow, so the first added row takes
                                ' the position count it had before the addition.
                                result.IDX = rows.Count
                                childTable.AddRow(result)
                            Loop While rows.Count <= rowIndex
                            ' Returns the last row added, which sits at rowIndex when the index
                            ' grew by one per AddRow.
                            Return result
                        End If
                        Return Nothing
                    End Get
                End Property
                ''' <summary>
                ''' Unlike the indexer, this never creates rows. When no child row references this
                ''' PKEY, the sequence is empty.
                ''' </summary>
                Public ReadOnly Property TODOST05ST01_Rows As IEnumerable(Of TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row)
                    Get
                        ' Uses the same child table and the same REFPKEY lookup as the indexer
                        ' above.
                        Dim childTable As TODOST05ST01View.TODOST05ST01Table = CType(GetSafeChildTableProperties("TODOST05ST01"), TODOST05ST01View.TODOST05ST01Table)
                        ' No sorting by IDX happens here; the rows come in the order the indexed
                        ' collection holds them.
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row)()
                    End Get
                End Property
                ''' <summary>
                ''' Reading this property is not side-effect free. If no ADRSID row points to this
                ''' row, one is created and added, so the result is never Nothing. Only the first
                ''' matching row is used. A created row keeps the IDX default of 0.
                ''' </summary>
                Public ReadOnly Property ADRSID_Row As TODOST05View.ADRSIDTable.ADRSIDRow
                    Get
                        Dim result As TODOST05View.ADRSIDTable.ADRSIDRow
                        Dim childTable As TODOST05View.ADRSIDTable = CType(GetSafeChildTableProperties("ADRSID"), TODOST05View.ADRSIDTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > 0 Then
                            result = CType(rows(0), TODOST05View.ADRSIDTable.ADRSIDRow)
                        Else
                            ' Built like the indexer's new rows: NewRow first, then a GUID PKEY,
                            ' and REFPKEY set to this row's PKEY before AddRow. A later read then
                            ' finds the row through the same index and creates no second one.
                            result = CType(childTable.NewRow, TODOST05View.ADRSIDTable.ADRSIDRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' ADRSID holds the stored value (VALUEDB). ADRSID_DESC returns VALUE. Both go
                ''' through ADRSID_Row, so reading either one can create the child row.
                ''' </summary>
                Public Property ADRSID As String
                    Get
                        Return Me.ADRSID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' ADRSID_Row is taken before the comparison, so a setter call can add the
                        ' child row even when nothing is then written to it.
                        Dim row As TODOST05View.ADRSIDTable.ADRSIDRow = ADRSID_Row
                        ' Writes only when the value differs, so assigning the same value again
                        ' changes neither column.
                        If ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) = False Then
                            row.VALUEDB = value
                            ' VALUE is set to the same value as VALUEDB. After this setter,
                            ' ADRSID_DESC returns the raw value until VALUE is changed elsewhere.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Read-only here. VALUE changes through the ADRSID setter above, through
                ''' ADRSIDRow.VALUE, or through the row view's ADRSID_VALUE setter.
                ''' </summary>
                Public ReadOnly Property ADRSID_DESC As String
                    Get
                        Return Me.ADRSID_Row.VALUE
                    End Get
                End Property

            End Class

#End Region

        End Class

        Public Class ADRSIDTable

            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Definitions"

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

#Region "constructors"

            ''' <summary>
            ''' Used by Clone. Like the public constructor it adds only columns; the only difference
            ''' is that no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSID")

                AddColumns()
                InitClass()

            End Sub

            Public Sub New(ByVal parentTable As TODOST05Table)
                MyBase.New("ADRSID", parentTable)

                AddColumns()

                InitClass()

            End Sub


            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new instance from the protected constructor, handed to InitClone, keeps the
                ' clone typed as ADRSIDTable.
                Return InitClone(New ADRSIDTable)
            End Function

            ''' <summary>
            ''' Adds the eight column fields in declaration order. Both constructors call it before
            ''' InitClass.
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

#Region "Table Definitions"

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.StandardTable
                End Get
            End Property

#End Region

#Region "Subclasses TYPED ROW"

            ''' <summary>
            ''' ADRSID Typed row class
            ''' </summary>
            Public Class ADRSIDRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Row of ADRSIDTable. Every property casts _container to ADRSIDTable, so the row
                ''' works only while that table type holds it.
                ''' </summary>
                Public Sub New(ByVal table As ADRSIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(Me._container, ADRSIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ADRSIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

        ''' <summary>
        ''' VIEW Typed row class
        ''' </summary>
        Partial Public Class TODOST05RowView

            Inherits ModelRowView


            <System.ComponentModel.DisplayName("BEMERKUNG")> Public Property TODOST05_BEMERKUNG As String
                Get
                    Return Me.Get(DirectCast(Me._container, TODOST05View).TODOST05_BEMERKUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, TODOST05View).TODOST05_BEMERKUNGColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSID_DESC")> Public Property ADRSID_VALUE As String
                Get
                    Return Me.Get(DirectCast(Me._container, TODOST05View).ADRSID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, TODOST05View).ADRSID_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSID_VALUEFIC")> Public Property ADRSID_VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(Me._container, TODOST05View).ADRSID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, TODOST05View).ADRSID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSID_VALUEQMODE")> Public Property ADRSID_VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(Me._container, TODOST05View).ADRSID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, TODOST05View).ADRSID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ADRSID_VALUEINFOCONDPARAM")> Public Property ADRSID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(Me._container, TODOST05View).ADRSID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, TODOST05View).ADRSID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as ADRSID, like the typed row property that reads VALUEDB. Unlike that
            ''' property's setter, this one writes only this column and leaves ADRSID_VALUE
            ''' unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("ADRSID")> Public Property ADRSID_VALUEDB As String
                Get
                    Return Me.Get(DirectCast(Me._container, TODOST05View).ADRSID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(DirectCast(Me._container, TODOST05View).ADRSID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
End Namespace
