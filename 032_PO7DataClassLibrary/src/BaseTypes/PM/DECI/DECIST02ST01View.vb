' Presents DECIST02ST01 entity rows together with one ANSWER child row each, as a view of three
' columns: ANSWERVALUE, shown as a Boolean over a stored Short, plus ANSWER's VALUE and VALUEDB.
' DECIST02ST01Table holds the entity columns. When built under a DECIST02Table, it also creates an
' ANSWERTable child and links its own PKEY to ANSWER.REFPKEY. Typed row properties read and write
' values through the column objects of their container, found by casting _container. The entity
' row's ANSWER_Row looks up the matching child through the REFPKEY index and creates one on first
' access. CreateColumns expects _tables to hold entries keyed "DECIST02ST01" and "ANSWER" before
' it runs.
Imports ObroFen.ValueConverter
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports PO7DataClassLibrary.BaseTypes.PM.DECI
Imports ObroFen.Data.Collections

Namespace BaseTypes.PM.DECI

    ''' <summary>
    ''' Child View class for Entity "DECIST02ST01".
    ''' </summary>
    Public Partial Class DECIST02ST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Pairs the entity's Short ANSWERVALUE column with a Boolean face through
        ''' Int16BooleanConverter; it is assigned only in CreateColumns and stays Nothing until
        ''' then.
        ''' </summary>
        Protected _DECIST02ST01_ANSWERVALUEColumn As ModelColumn(Of Boolean, Short)
        ''' <summary>
        ''' Carries ANSWER.VALUE unchanged; the row view labels it ANSWER_DESC.
        ''' </summary>
        Protected _ANSWER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Carries ANSWER.VALUEDB unchanged; the row view labels it ANSWER.
        ''' </summary>
        Protected _ANSWER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Construction Block for DECIST02ST01View.
        ''' </summary>
        Public Sub New(mt As DECIST02ST01Table)
            ' Root view over the table itself with no parent row; every constructor passes the
            ' same view name, so the five overloads differ only in where the rows come from.
            MyBase.New("DECIST02_DECIST02ST01", mt)
        End Sub

        ''' <summary>
        ''' Construction Block for DECIST02ST01View.
        ''' </summary>
        Public Sub New(parentRow As DECIST02View.DECIST02RowView, relation As ModelRelation)
            ' The four parent-row overloads match the four type checks in
            ' DECIST02ST01Table.CreateView, which picks one by the runtime type of the parent row.
            MyBase.New("DECIST02_DECIST02ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Construction Block for DECIST02ST01View.
        ''' </summary>
        Public Sub New(parentRow As DECIST02View.DECIST02Table.DECIST02Row, relation As ModelRelation)
            MyBase.New("DECIST02_DECIST02ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Construction Block for DECIST02ST01View.
        ''' </summary>
        Public Sub New(parentRow As DECIST02ST01View.DECIST02ST01RowView, relation As ModelRelation)
            ' A row of this same entity can act as parent, so the view can be nested under
            ' DECIST02ST01 rows as well as DECIST02 rows.
            MyBase.New("DECIST02_DECIST02ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Construction Block for DECIST02ST01View.
        ''' </summary>
        Public Sub New(parentRow As DECIST02ST01View.DECIST02ST01Table.DECIST02ST01Row, relation As ModelRelation)
            MyBase.New("DECIST02_DECIST02ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Backing column property for DECIST02ST01_ANSWERVALUE.
        ''' </summary>
        Public ReadOnly Property DECIST02ST01_ANSWERVALUEColumn As ModelColumn(Of Boolean, Short)
            Get
                ' Returns Nothing if read before CreateColumns has assigned the field.
                Return _DECIST02ST01_ANSWERVALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Backing column property for ANSWER_VALUE.
        ''' </summary>
        Public ReadOnly Property ANSWER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ANSWER_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Backing column property for ANSWER_VALUEDB.
        ''' </summary>
        Public ReadOnly Property ANSWER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ANSWER_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' <see cref="ModelView.CreateColumns()"/>
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The lookup key matches the name the table constructors pass to MyBase.New, and the
            ' result is converted to the typed table so its column fields can be reached.
            Dim mt As DECIST02ST01Table = _tables("DECIST02ST01")
            ' The ANSWER table supplies the second and third view columns; its key matches the
            ' name given in ANSWERTable's constructors.
            Dim retTable As ANSWERTable = _tables("ANSWER")
            ' Wraps the table's Short column so the view reads and writes Boolean while the table
            ' keeps storing Short.
            _DECIST02ST01_ANSWERVALUEColumn = New ModelColumn(Of Boolean, Short)("DECIST02ST01_ANSWERVALUE", mt.ANSWERVALUEColumn, New Int16BooleanConverter(), False)
            Columns.Add(_DECIST02ST01_ANSWERVALUEColumn)
            ' No converter is passed because source and view types are both String.
            _ANSWER_VALUEColumn = New ModelColumn(Of String, String)("ANSWER_VALUE", retTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ANSWER_VALUEColumn)
            _ANSWER_VALUEDBColumn = New ModelColumn(Of String, String)("ANSWER_VALUEDB", retTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ANSWER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' <see cref="ModelView.NewRow(ModelRowBase)"/>
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps each inner row in the typed row view, whose properties rely on _container
            ' being this view type when they cast it.
            Return New DECIST02ST01RowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DECIST02ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Entity Table Class for DECIST02ST01
        ''' </summary>
        Public Class DECIST02ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' IsPKey marks this as the key column; InitRow fills it from RowIdentifier, and ANSWER
            ''' rows point back to it through their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' Stored as Short here; DECIST02ST01View shows it as Boolean through the converter.
            ''' </summary>
            Public ReadOnly ANSWERVALUEColumn As ModelColumn(Of Short) = New ModelColumn(Of Short)("ANSWERVALUE")

            ''' <summary>
            ''' Construction Block for DECIST02ST01Table.
            ''' </summary>
            Protected Sub New()
                ' Used by Clone; unlike the parent-table constructor, it creates no ANSWER child
                ' table and no relation.
                MyBase.New("DECIST02ST01")
                ' Every constructor here adds columns before InitClass and before any relation
                ' lookup by column name.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Construction Block for DECIST02ST01Table.
            ''' </summary>
            Public Sub New(parentTable As DECIST02View.DECIST02Table)
                MyBase.New("DECIST02ST01", parentTable)
                AddColumns()
                ' Must run before CreateRelation, which resolves the column REFPKEY of the child
                ' table named "ANSWER" and so needs that child to exist.
                CreateChildTables()
                ' Links this table's PKEY to ANSWER.REFPKEY; ANSWER_Row follows the same pairing
                ' when it searches and creates child rows.
                CreateRelation("DECIST02ST01_ANSWER", Columns.Column("PKEY"), Column("ANSWER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' <see cref="ModelTable.Clone()"/>
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' InitClone receives an instance built by the parameterless constructor, so the
                ' clone starts without the ANSWER child table and the relation.
                Return InitClone(New DECIST02ST01Table)
            End Function

            ''' <summary>
            ''' adds all columns to the table
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(ANSWERVALUEColumn)
            End Sub

            ''' <summary>
            ''' Creation of CreateChildTables
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The local is never read again; the new table gets Me as parent, and later code
                ' finds it by the name "ANSWER" rather than through this variable.
                Dim child_ANSWER As New ANSWERTable(Me)
            End Sub

            ''' <summary>
            ''' <see cref="ModelTable.CreateView(ModelRelation, ModelRowBase)"/>
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A missing parent gives the root view; otherwise the parent's runtime type
                ' selects the matching constructor, and any other type falls through to the base
                ' implementation.
                If parentRow Is Nothing Then
                    Return New DECIST02ST01View(Me)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02RowView Then
                    Return New DECIST02ST01View(CType(parentRow, DECIST02View.DECIST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02View.DECIST02Table.DECIST02Row Then
                    Return New DECIST02ST01View(CType(parentRow, DECIST02View.DECIST02Table.DECIST02Row), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02ST01RowView Then
                    Return New DECIST02ST01View(CType(parentRow, DECIST02ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is DECIST02ST01Table.DECIST02ST01Row Then
                    Return New DECIST02ST01View(CType(parentRow, DECIST02ST01Table.DECIST02ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' <see cref="ModelTable.InitRow(ModelRow)"/>
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Seeds the key from RowIdentifier so a new row has a PKEY at once; for example,
                ' ANSWER_Row can use it as REFPKEY right after NewRow.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' <see cref="ModelTable.NewRow()"/>
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Every new row goes through InitRow, so none is handed out without a primary key.
                Return InitRow(New DECIST02ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DECIST02ST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as Reference, while ANSWERTable reports Child.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Reference
                End Get
            End Property

            ''' <summary>
            ''' Row Class for Entity "DECIST02ST01".
            ''' </summary>
            Public Class DECIST02ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As DECIST02ST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Field Properties for Column PKEY
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' _container is the owning table, and the cast to DECIST02ST01Table throws
                        ' if the row sits in a table of another type; every field property below
                        ' reads and writes the same way.
                        Return [Get](CType(_container, DECIST02ST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, DECIST02ST01Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column USERDATZUIDBER
                ''' </summary>
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](CType(_container, DECIST02ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, DECIST02ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column USERDATAENIDBER
                ''' </summary>
                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](CType(_container, DECIST02ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, DECIST02ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column REFPKEY
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, DECIST02ST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, DECIST02ST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column REFPKEYMAIN
                ''' </summary>
                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(_container, DECIST02ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, DECIST02ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column IDX
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, DECIST02ST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, DECIST02ST01Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column ANSWERVALUE
                ''' </summary>
                Public Property ANSWERVALUE As Short
                    Get
                        ' Raw Short value; the Boolean form exists only on DECIST02ST01RowView.
                        Return [Get](CType(_container, DECIST02ST01Table).ANSWERVALUEColumn)
                    End Get
                    Set(value As Short)
                        [Set](CType(_container, DECIST02ST01Table).ANSWERVALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Child Row Properties for Child-Row of Type "ANSWERTable" of Key "ANSWER"
                ''' </summary>
                Public ReadOnly Property ANSWER_Row As ANSWERTable.ANSWERRow
                    Get
                        ' Fetches the ANSWER child table by name and casts it, so this fails if no
                        ' ANSWERTable was created for this table.
                        Dim childTable As ANSWERTable = CType(GetSafeChildTableProperties("ANSWER"), ANSWERTable)
                        ' Uses the container's index on REFPKEYColumn to gather ANSWER rows whose
                        ' REFPKEY equals this row's PKEY, without scanning the table.
                        Dim oRows As ModelRowCollection = CType(childTable, ModelRowContainer).IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' When several child rows match, only the first is returned; when none
                        ' match, the getter creates one, so reading this property can add a row.
                        If oRows.Count <> 0 Then
                            Return oRows.Item(0)
                        Else
                            ' NewRow runs ANSWERTable.InitRow, which gives the row a PKEY from
                            ' RowIdentifier before the next line replaces it.
                            Dim row As ANSWERTable.ANSWERRow = CType(childTable.NewRow(), ANSWERTable.ANSWERRow)
                            ' Format "N" gives 32 hex digits with no hyphens, so the child's key
                            ' is a fresh GUID text rather than the RowIdentifier set by InitRow.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Example: for an entity row with PKEY "abc" and no child, the new
                            ' ANSWER row gets REFPKEY "abc", so the next read finds it through the
                            ' index instead of creating another.
                            row.REFPKEY = PKEY
                            ' The row is added only after PKEY and REFPKEY are set, so it enters
                            ' the table already tied to this entity row.
                            CType(childTable, ObroFen.Data.ModelTable).AddRow(row)
                            Return row
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Virtual/Indirect Properties, referencing another Table
                ''' </summary>
                Public Property [ANSWER] As String
                    Get
                        ' Goes through ANSWER_Row, so reading ANSWER for a row without a child
                        ' creates an empty ANSWER row first.
                        Return ANSWER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ANSWER_Row
                            ' Writes only when Compare.[String] reports a difference, so assigning
                            ' the current value leaves both fields untouched.
                            If Not Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the same text as VALUEDB, so right after a set,
                                ' ANSWER_DESC and ANSWER return the same value.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Virtual/Indirect ReadOnly Properties, referencing another Table
                ''' </summary>
                Public ReadOnly Property [ANSWER_DESC] As String
                    Get
                        ' Reads VALUE rather than VALUEDB; like ANSWER, it can create the child
                        ' row on first access.
                        Return ANSWER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child Table Class for ANSWER
        ''' </summary>
        Public Class ANSWERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ANSWER_Row overwrites this key with a GUID string for rows it creates, replacing the
            ''' value from InitRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning DECIST02ST01 row; ANSWER_Row's indexed lookup runs on
            ''' this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' Stores the value read by ANSWER and ANSWER_VALUEDB; VALUE holds the text read by
            ''' ANSWER_DESC.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone; it takes no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ANSWER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from DECIST02ST01Table.CreateChildTables with that table as parent, under the
            ''' name "ANSWER" that the parent later looks up.
            ''' </summary>
            Public Sub New(parentTable As DECIST02ST01Table)
                MyBase.New("ANSWER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone is built from the parameterless constructor, so it has no parent
                ' table.
                Return InitClone(New ANSWERTable)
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same key seeding as DECIST02ST01Table.InitRow: RowIdentifier fills the primary
                ' key of each new row.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' New rows are always passed through InitRow, so each has a PKEY before it is
                ' returned.
                Return InitRow(New ANSWERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ANSWERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Child kind, in contrast to the Reference kind of DECIST02ST01Table.
                    Return PatConstants.enumTableKind.Child
                End Get
            End Property

            ''' <summary>
            ''' Entity Table Row Class for Entity "ANSWER".
            ''' </summary>
            Public Class ANSWERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ANSWERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Field Properties for Column PKEY
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The cast to ANSWERTable throws if the row's container is another table
                        ' type; every ANSWER field property reads and writes the same way.
                        Return [Get](CType(_container, ANSWERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ANSWERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column REFPKEY
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, ANSWERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ANSWERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column IDX
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, ANSWERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, ANSWERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column VALUE
                ''' </summary>
                Public Property [VALUE] As String
                    Get
                        Return [Get](CType(_container, ANSWERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ANSWERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column VALUEFIC
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, ANSWERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ANSWERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column VALUEQMODE
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, ANSWERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ANSWERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column VALUEINFOCONDPARAM
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, ANSWERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, ANSWERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field Properties for Column VALUEDB
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, ANSWERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        ' Written by the entity row's ANSWER setter together with VALUE, and only
                        ' when the new text differs.
                        [Set](CType(_container, ANSWERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child Entity Class for DECIST02ST01.
        ''' </summary>
        Partial Public Class DECIST02ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Field Properties for Column DECIST02ST01_ANSWERVALUE
            ''' </summary>
            <System.ComponentModel.DisplayName("ANSWERVALUE")>
            Public Property DECIST02ST01_ANSWERVALUE As Boolean
                Get
                    ' Returns the Boolean produced by the view column's converter from the stored
                    ' Short ANSWERVALUE.
                    Return [Get](CType(_container, DECIST02ST01View).DECIST02ST01_ANSWERVALUEColumn)
                End Get
                Set(value As Boolean)
                    ' A Boolean assigned here is stored back into the Short table column through
                    ' Int16BooleanConverter.
                    [Set](CType(_container, DECIST02ST01View).DECIST02ST01_ANSWERVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Field Properties for Column ANSWER_VALUE
            ''' </summary>
            <System.ComponentModel.DisplayName("ANSWER_DESC")>
            Public Property ANSWER_VALUE As String
                Get
                    ' The display name ANSWER_DESC matches the entity row property that also reads
                    ' ANSWER.VALUE.
                    Return [Get](CType(_container, DECIST02ST01View).ANSWER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DECIST02ST01View).ANSWER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Field Properties for Column ANSWER_VALUEDB
            ''' </summary>
            <System.ComponentModel.DisplayName("ANSWER")>
            Public Property ANSWER_VALUEDB As String
                Get
                    ' The display name ANSWER matches the entity row property that also reads
                    ' ANSWER.VALUEDB.
                    Return [Get](CType(_container, DECIST02ST01View).ANSWER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Writes through ANSWER_VALUEDBColumn; the entity row's ANSWER setter is the
                    ' code here that also copies the value into VALUE.
                    [Set](CType(_container, DECIST02ST01View).ANSWER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
