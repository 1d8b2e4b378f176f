' Defines a view that flattens a DOVEST01 table and its two child tables, ID and VALUE, into one
' set of string columns. DOVEST01Table holds the column definitions. When it is built with a
' parent DOVE table, it creates the ID and VALUE child tables and links its PKEY to their REFPKEY
' through two relations. DOVEST01Row reaches the single linked child row through ID_Row and
' VALUE_Row, adding one when none matches, and its ID and VALUE setters keep VALUEDB and VALUE
' equal. The view's CreateColumns looks the three tables up by name and wraps chosen columns under
' prefixed names, which DOVEST01RowView then reads and writes. CreateView picks a view constructor
' from the runtime type of the parent row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.DOVE

    ''' <summary>
    ''' A ModelView named "DOVE_DOVEST01" whose columns come from three tables. Each protected field
    ''' below holds one view column built in CreateColumns and returned by a read-only property of
    ''' the same name without the underscore.
    ''' </summary>
    Public Class DOVEST01View
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' These fields are assigned only in CreateColumns, so they are Nothing until it has run.
        ''' The prefix names the source table (DOVEST01_, ID_ or VALUE_) and the remainder names the
        ''' source column.
        ''' </summary>
        Protected _DOVEST01_REFERENCETYPEColumn As ModelColumn(Of String, String)
        Protected _DOVEST01_COMMENTSColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ID_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Only the ID table defines VALUE1, so there is an ID_VALUE1 column but no VALUE_VALUE1
        ''' counterpart among the VALUE_ fields that follow.
        ''' </summary>
        Protected _ID_VALUE1Column As ModelColumn(Of String, String)
        Protected _VALUE_VALUEColumn As ModelColumn(Of String, String)
        Protected _VALUE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VALUE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VALUE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VALUE_VALUEDBColumn As ModelColumn(Of String, String)

        ' New View by Table
        Public Sub New(ByVal mt As DOVEST01Table)
            ' All five constructors pass the same view name. This one takes only the table, with
            ' no parent row or relation.
            MyBase.New("DOVE_DOVEST01", mt)
        End Sub

        ' New View by Parent RowView and Relation
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, relation As ModelRelation)
            ' The four parent overloads differ only in the parent's static type.
            ' DOVEST01Table.CreateView chooses among them by testing the runtime type of the
            ' parent row.
            MyBase.New("DOVE_DOVEST01", parentRow, relation)
        End Sub

        ' New View by parent Row and Relation
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, relation As ModelRelation)
            MyBase.New("DOVE_DOVEST01", parentRow, relation)
        End Sub

        ' New View by Parent RowView and Relation
        Public Sub New(ByVal parentRow As DOVEST01View.DOVEST01RowView, relation As ModelRelation)
            ' Accepting a DOVEST01 row view or row as parent lets one DOVEST01 view sit under
            ' another DOVEST01 row through a relation, alongside the DOVE parent cases above.
            MyBase.New("DOVE_DOVEST01", parentRow, relation)
        End Sub

        ' New View by parent Row and Relation
        Public Sub New(ByVal parentRow As DOVEST01Table.DOVEST01Row, relation As ModelRelation)
            MyBase.New("DOVE_DOVEST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds every view column from the tables the base class holds in _tables, and fills the
        ''' protected fields that the row view's accessors depend on.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables is cast to a PeerToPeerDictionary keyed by table name. The keys "DOVEST01",
            ' "ID" and "VALUE" must match the names each table passes to MyBase.New, so renaming a
            ' table means changing its key here as well. A table of another class under a key
            ' makes the outer CType throw InvalidCastException.
            Dim mtDOVEST01 As DOVEST01Table = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("DOVEST01"), DOVEST01Table)
            Dim mtID As IDTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("ID"), IDTable)
            Dim mtVALUE As VALUETable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("VALUE"), VALUETable)
            ' Of the DOVEST01 table, only REFERENCETYPE and COMMENTS are surfaced. Its key columns
            ' (PKEY, REFPKEY, REFPKEYMAIN) and IDX are not exposed through the view.
            _DOVEST01_REFERENCETYPEColumn = New ModelColumn(Of String, String)("DOVEST01_REFERENCETYPE", mtDOVEST01.REFERENCETYPEColumn)
            Columns.Add(_DOVEST01_REFERENCETYPEColumn)
            _DOVEST01_COMMENTSColumn = New ModelColumn(Of String, String)("DOVEST01_COMMENTS", mtDOVEST01.COMMENTSColumn)
            Columns.Add(_DOVEST01_COMMENTSColumn)
            ' Six ID columns are surfaced: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
            ' VALUEDB and VALUE1. ID's own PKEY, REFPKEY and IDX stay hidden.
            _ID_VALUEColumn = New ModelColumn(Of String, String)("ID_VALUE", mtID.VALUEColumn)
            Columns.Add(_ID_VALUEColumn)
            _ID_VALUEFICColumn = New ModelColumn(Of String, String)("ID_VALUEFIC", mtID.VALUEFICColumn)
            Columns.Add(_ID_VALUEFICColumn)
            _ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ID_VALUEQMODE", mtID.VALUEQMODEColumn)
            Columns.Add(_ID_VALUEQMODEColumn)
            _ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ID_VALUEINFOCONDPARAM", mtID.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ID_VALUEINFOCONDPARAMColumn)
            _ID_VALUEDBColumn = New ModelColumn(Of String, String)("ID_VALUEDB", mtID.VALUEDBColumn)
            Columns.Add(_ID_VALUEDBColumn)
            _ID_VALUE1Column = New ModelColumn(Of String, String)("ID_VALUE1", mtID.VALUE1Column)
            Columns.Add(_ID_VALUE1Column)
            ' The VALUE table contributes the same columns as ID except VALUE1, which VALUETable
            ' does not define.
            _VALUE_VALUEColumn = New ModelColumn(Of String, String)("VALUE_VALUE", mtVALUE.VALUEColumn)
            Columns.Add(_VALUE_VALUEColumn)
            _VALUE_VALUEFICColumn = New ModelColumn(Of String, String)("VALUE_VALUEFIC", mtVALUE.VALUEFICColumn)
            Columns.Add(_VALUE_VALUEFICColumn)
            _VALUE_VALUEQMODEColumn = New ModelColumn(Of String, String)("VALUE_VALUEQMODE", mtVALUE.VALUEQMODEColumn)
            Columns.Add(_VALUE_VALUEQMODEColumn)
            _VALUE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VALUE_VALUEINFOCONDPARAM", mtVALUE.VALUEINFOCONDPARAMColumn)
            Columns.Add(_VALUE_VALUEINFOCONDPARAMColumn)
            _VALUE_VALUEDBColumn = New ModelColumn(Of String, String)("VALUE_VALUEDB", mtVALUE.VALUEDBColumn)
            Columns.Add(_VALUE_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Each property returns the field set in CreateColumns, so it yields Nothing if read
        ''' before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property DOVEST01_REFERENCETYPEColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEST01_REFERENCETYPEColumn
            End Get
        End Property
        Public ReadOnly Property DOVEST01_COMMENTSColumn() As ModelColumn(Of String, String)
            Get
                Return _DOVEST01_COMMENTSColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ID_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _ID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property VALUE_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _VALUE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VALUE_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _VALUE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VALUE_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _VALUE_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VALUE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _VALUE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VALUE_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _VALUE_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in a DOVEST01RowView, whose accessors cast _container to
        ''' DOVEST01View to find the view columns. RowType below reports the same class, and the two
        ''' must change together.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New DOVEST01RowView(Me, innerRow)
        End Function

        ''' <summary>
        ''' Reports DOVEST01RowView, the class NewRow actually builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(DOVEST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table named "DOVEST01" with six columns and PKEY as primary key. When built under
        ''' a DOVE parent it also owns the ID and VALUE child tables.
        ''' </summary>
        Public Shadows Class DOVEST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' ReadOnly fields can be assigned only in a constructor, which is why both
            ''' constructors repeat the same column construction instead of sharing a helper.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only integer column. The others are strings.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly REFERENCETYPEColumn As ModelColumn(Of String)
            Public ReadOnly COMMENTSColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used only by Clone. Unlike the parent-table constructor, it creates no child tables
            ''' and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOVEST01")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With
                    {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.REFERENCETYPEColumn = New ModelColumn(Of String)("REFERENCETYPE")
                Me.COMMENTSColumn = New ModelColumn(Of String)("COMMENTS")

                ' AddColumns registers the field values, so it must follow every assignment above.
                ' Calling it earlier would register Nothing for the columns not yet built.
                AddColumns()
                ' Runs last, so it sees the complete column set.
                InitClass() ' is to execute some other user-defined initializations
            End Sub

            ' Standard Generated constructor for ChildTables
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                ' Children are attached to a DOVE parent table through this constructor, which is
                ' the only one that builds the ID and VALUE child tables.
                MyBase.New("DOVEST01", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With
                    {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.REFERENCETYPEColumn = New ModelColumn(Of String)("REFERENCETYPE")
                Me.COMMENTSColumn = New ModelColumn(Of String)("COMMENTS")

                AddColumns()
                ' Must come after AddColumns and before the CreateRelation calls. Those calls
                ' resolve Me.Column("ID", "REFPKEY") and Me.Column("VALUE", "REFPKEY") against the
                ' child tables created here, and Columns.Column("PKEY") against the columns just
                ' added.
                CreateChildTables()
                ' The two relations tie this table's PKEY to the REFPKEY of each child. The same
                ' PKEY-to-REFPKEY link is what ID_Row and VALUE_Row search through an index.
                Me.CreateRelation("DOVEST01_ID", Columns.Column("PKEY"), Me.Column("ID", "REFPKEY"), True)
                Me.CreateRelation("DOVEST01_VALUE", Columns.Column("PKEY"), Me.Column("VALUE", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy through the protected constructor, so the new instance starts with
            ''' columns but no child tables or relations. Whatever InitClone adds on top is decided
            ''' by the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New DOVEST01Table())
            End Function

            ''' <summary>
            ''' Column registration order is the same in both constructors because both call this
            ''' method.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(REFERENCETYPEColumn)
                Columns.Add(COMMENTSColumn)
            End Sub

            ''' <summary>
            ''' Passing Me to each child constructor hands the child its parent, and the locals are
            ''' not kept afterwards. An override must still produce tables named "ID" and "VALUE",
            ''' because the constructor's CreateRelation calls look them up by those names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim ct As IDTable = New IDTable(Me)
                Dim ct1 As VALUETable = New VALUETable(Me)
            End Sub

            ''' <summary>
            ''' Dispatch order: a Nothing parent gives a table-only view. Otherwise the parent's
            ''' runtime type selects the matching constructor, and any other type falls through to
            ''' the base implementation. For example, a DOVEView.DOVERowView parent reaches the
            ''' second branch and becomes a view filtered through parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DOVEST01View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New DOVEST01View(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New DOVEST01View(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST01View.DOVEST01RowView Then
                    Return New DOVEST01View(CType(parentRow, DOVEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST01Table.DOVEST01Row Then
                    Return New DOVEST01View(CType(parentRow, DOVEST01Table.DOVEST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' New rows get their primary key from RowIdentifier, so NewRow already returns a
                ' keyed row. ID_Row and VALUE_Row later replace this key on the child rows with a
                ' GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed, keyed row. ID_Row shows the full pattern for child tables: NewRow,
            ''' set the fields, then AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOVEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(DOVEST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Standard here versus ChildStandard on the ID and VALUE tables marks this table as
            ''' the parent of the pair.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Standard
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each column property casts _container to DOVEST01Table and reads or
            ''' writes through that table's column field.
            ''' </summary>
            Public Class DOVEST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As DOVEST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The CType throws InvalidCastException if the row's container is not a
                ''' DOVEST01Table. All six column properties share this requirement.
                ''' </summary>
                Public Shadows Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, DOVEST01Table).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, DOVEST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Shadows Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, DOVEST01Table).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, DOVEST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Shadows Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(CType(_container, DOVEST01Table).REFPKEYMAINColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, DOVEST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read and written as Integer, matching the ModelColumn(Of Integer) defined for
                ''' IDX.
                ''' </summary>
                Public Shadows Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, DOVEST01Table).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, DOVEST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Shadows Property REFERENCETYPE() As String
                    Get
                        Return Me.Get(CType(_container, DOVEST01Table).REFERENCETYPEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, DOVEST01Table).REFERENCETYPEColumn, value)
                    End Set
                End Property
                Public Shadows Property COMMENTS() As String
                    Get
                        Return Me.Get(CType(_container, DOVEST01Table).COMMENTSColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, DOVEST01Table).COMMENTSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the ID row whose REFPKEY equals this row's PKEY. If several match, only
                ''' the first is returned. If none does, the getter creates and adds one, so a
                ''' simple read can change the ID table.
                ''' </summary>
                Public ReadOnly Property ID_Row() As IDTable.IDRow
                    Get
                        ' The child table is fetched by the name "ID", the same name IDTable
                        ' passes to MyBase.New.
                        Dim ct As IDTable = CType(MyBase.GetSafeChildTableProperties("ID"), IDTable)
                        ' The index on REFPKEY is keyed by this row's PKEY. For a parent with PKEY
                        ' "p1", this returns every ID row whose REFPKEY is "p1".
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return CType(rows(0), IDTable.IDRow)
                        Else
                            Dim childRow = CType(ct.NewRow(), IDTable.IDRow)
                            ' Format "N" gives 32 hex digits with no hyphens. It overwrites the
                            ' RowIdentifier-based key that InitRow assigned.
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY before AddRow means a later lookup on the same PKEY
                            ' finds this row instead of creating another.
                            childRow.REFPKEY = PKEY
                            ct.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB of the linked ID row. The setter writes only on a real change:
                ''' when Compare.String finds the old and new values differ, it copies the new value
                ''' into both VALUEDB and VALUE and clears VALUE1. When they compare equal, nothing
                ''' is written and VALUE1 is kept.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return ID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates ID_Row once, so a single set looks up, or at most
                        ' creates, one child row.
                        With ID_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' VALUE1 is reset only when VALUEDB actually changes, so it does
                                ' not keep what was stored alongside the previous value.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the ID row's VALUE column. Right after a set through ID it equals the
                ''' new ID, until something writes VALUE separately.
                ''' </summary>
                Public ReadOnly Property ID_DESC() As String
                    Get
                        Return ID_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same lookup-or-create logic as ID_Row, applied to the VALUE child table.
                ''' </summary>
                Public ReadOnly Property VALUE_Row() As VALUETable.VALUERow
                    Get
                        Dim ct As VALUETable = CType(MyBase.GetSafeChildTableProperties("VALUE"), VALUETable)
                        Dim rows = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count <> 0 Then
                            Return CType(rows(0), VALUETable.VALUERow)
                        Else
                            Dim childRow = CType(ct.NewRow(), VALUETable.VALUERow)
                            childRow.PKEY = System.Guid.NewGuid.ToString("N")
                            childRow.REFPKEY = PKEY
                            ct.AddRow(childRow)
                            Return childRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Mirrors the ID setter: on a change it writes VALUEDB and VALUE together. There
                ''' is no VALUE1 to clear because VALUETable lacks that column.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return VALUE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VALUE_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.[String](.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE from the VALUE child row, and creates that row if it is missing.
                ''' </summary>
                Public ReadOnly Property VALUE_DESC() As String
                    Get
                        Return VALUE_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table named "ID" with nine columns. It creates no child tables or relations of its
        ''' own; its link to DOVEST01 comes from the parent's CreateRelation on REFPKEY.
        ''' </summary>
        Public Shadows Class IDTable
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

            ''' <summary>
            ''' Used only by Clone. It builds the same columns as the parent-table constructor, but
            ''' without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ID")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With
                    {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")

                AddColumns()
                InitClass() ' is to execute some other user-defined initializations
            End Sub

            ' Standard Generated constructor for ChildTables
            Public Sub New(ByVal parentTable As DOVEST01Table)
                ' Called from DOVEST01Table.CreateChildTables with the parent table passed through
                ' to the base.
                MyBase.New("ID", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With
                    {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones start from the parentless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New IDTable())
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

                ' The extended property is set inside AddColumns, so it is applied on every
                ' constructor path, including clones made through Clone.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same keying rule as DOVEST01Table.InitRow. DOVEST01Row.ID_Row then replaces this
                ' key with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New IDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(IDRow)
                End Get
            End Property

            ''' <summary>
            ''' ChildStandard marks this table as a child of DOVEST01, whose own kind is Standard.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildStandard
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts _container to IDTable, which throws
            ''' InvalidCastException for any other container.
            ''' </summary>
            Public Class IDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As IDTable)
                    MyBase.New(table)
                End Sub

                Public Shadows Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Shadows Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Shadows Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, IDTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).IDXColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB and VALUE below are kept equal by DOVEST01Row.ID's setter, but writing
                ''' either one directly here updates only that column.
                ''' </summary>
                Public Shadows Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the column that carries the ColFunction extended property.
                ''' DOVEST01Row.ID's setter clears it whenever VALUEDB changes.
                ''' </summary>
                Public Shadows Property VALUE1() As String
                    Get
                        Return Me.Get(CType(_container, IDTable).VALUE1Column)
                    End Get
                    Set
                        Me.Set(CType(_container, IDTable).VALUE1Column, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table named "VALUE". It has the same layout as IDTable but without VALUE1 and
        ''' without any ColFunction extended property.
        ''' </summary>
        Public Shadows Class VALUETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used only by Clone. It builds columns but attaches no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VALUE")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With
                    {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass() ' is to execute some other user-defined initializations
            End Sub

            ' Standard Generated constructor for ChildTables
            Public Sub New(ByVal parentTable As DOVEST01Table)
                ' Called from DOVEST01Table.CreateChildTables, and like IDTable it adds no
                ' relations itself.
                MyBase.New("VALUE", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With
                    {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                AddColumns()
                InitClass() ' is to execute some other user-defined initializations
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New VALUETable())
            End Function

            ''' <summary>
            ''' Eight columns are added, in the same order as IDTable minus VALUE1.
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

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Assigns the RowIdentifier key. VALUE_Row later overwrites it with a GUID for
                ' rows it creates.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VALUERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(VALUERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ChildStandard
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to VALUETable.
            ''' </summary>
            Public Class VALUERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VALUETable)
                    MyBase.New(table)
                End Sub

                Public Shadows Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, VALUETable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).PKEYColumn, value)
                    End Set
                End Property
                Public Shadows Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, VALUETable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Shadows Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, VALUETable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).IDXColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, VALUETable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).VALUEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, VALUETable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, VALUETable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Shadows Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, VALUETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' DOVEST01Row.VALUE's setter writes this column together with VALUE. Direct writes
                ''' here leave VALUE unchanged.
                ''' </summary>
                Public Shadows Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, VALUETable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, VALUETable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class DOVEST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The DisplayName values drop the table prefix for DOVEST01 columns. For ID and VALUE
            ''' they swap names: the VALUE column shows as *_DESC and the VALUEDB column shows as
            ''' the plain ID or VALUE, matching DOVEST01Row, where ID reads VALUEDB and ID_DESC
            ''' reads VALUE.
            ''' </summary>
            <DisplayName("REFERENCETYPE")> Public Property DOVEST01_REFERENCETYPE() As String
                Get
                    ' Every accessor here casts _container to DOVEST01View and uses the column
                    ' field that CreateColumns filled. The cast throws InvalidCastException for
                    ' another container type, and a Nothing field means CreateColumns has not run.
                    Return Me.Get(CType(_container, DOVEST01View).DOVEST01_REFERENCETYPEColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).DOVEST01_REFERENCETYPEColumn, value)
                End Set
            End Property
            <DisplayName("COMMENTS")> Public Property DOVEST01_COMMENTS() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).DOVEST01_COMMENTSColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).DOVEST01_COMMENTSColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "ID_DESC" because this is the ID table's VALUE column, the one
            ''' DOVEST01Row.ID_DESC reads.
            ''' </summary>
            <DisplayName("ID_DESC")> Public Property ID_VALUE() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).ID_VALUEColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).ID_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("ID_VALUEFIC")> Public Property ID_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).ID_VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).ID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("ID_VALUEQMODE")> Public Property ID_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).ID_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).ID_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("ID_VALUEINFOCONDPARAM")> Public Property ID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).ID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "ID". Setting it writes VALUEDB alone; unlike DOVEST01Row.ID, it does
            ''' not copy the value into VALUE or clear VALUE1.
            ''' </summary>
            <DisplayName("ID")> Public Property ID_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).ID_VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).ID_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Exposes the ID table's VALUE1 column, the one carrying the ColFunction extended
            ''' property set in IDTable.AddColumns.
            ''' </summary>
            <DisplayName("ID_VALUE1")> Public Property ID_VALUE1() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).ID_VALUE1Column)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).ID_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "VALUE_DESC", pairing with DOVEST01Row.VALUE_DESC, which reads the same
            ''' VALUE column.
            ''' </summary>
            <DisplayName("VALUE_DESC")> Public Property VALUE_VALUE() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).VALUE_VALUEColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).VALUE_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("VALUE_VALUEFIC")> Public Property VALUE_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).VALUE_VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).VALUE_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("VALUE_VALUEQMODE")> Public Property VALUE_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).VALUE_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).VALUE_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("VALUE_VALUEINFOCONDPARAM")> Public Property VALUE_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).VALUE_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).VALUE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as "VALUE". Setting it writes only VALUEDB, whereas DOVEST01Row.VALUE's
            ''' setter updates VALUEDB and VALUE together.
            ''' </summary>
            <DisplayName("VALUE")> Public Property VALUE_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, DOVEST01View).VALUE_VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(_container, DOVEST01View).VALUE_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
