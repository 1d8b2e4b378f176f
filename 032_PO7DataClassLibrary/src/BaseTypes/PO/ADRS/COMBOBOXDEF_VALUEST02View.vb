' Defines a two-column string list (an item and its color) that sits under a COMBOBOXDEF parent
' table, with a view over it and typed row wrappers at both the table and the view level. The
' table creates its two data columns plus hidden GUID key, parent-key and index columns;
' CreateView picks a view constructor from the runtime type of the parent row; the view's
' CreateColumns fetches the table from _tables under the name "COMBOBOXDEF_VALUEST02" and wraps
' each table column in a view column. The view's NewRow wraps table rows in row views whose
' properties read and write through those view columns, so each row must belong to the matching
' table or view type or its casts throw.
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEFView.COMBOBOXDEFTable
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.ModelRelation
Imports ObroFen.Data.Specialized
Imports ObroFen.ModelDefinitionDictionary
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PO.ADRS
    Public Class COMBOBOXDEF_VALUEST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Assigned only in CreateColumns and Nothing before it runs; the read-only properties
        ''' below and the row view accessors read these fields.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor passes the same view name "COMBOBOXDEF_COMBOBOXDEF_VALUEST02" to the
        ''' base. This overload takes the table itself with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
        End Sub

        ''' <summary>
        ''' This and the next three overloads cover the four parent row types CreateView tests for:
        ''' a row view or a raw row, of either the COMBOBOXDEF table or this table. The row and
        ''' relation go to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub


        Protected Overrides Sub CreateColumns()
            ' CType throws InvalidCastException if the entry stored under this name is not a
            ' COMBOBOXDEF_VALUEST02Table.
            Dim t As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table = CType(_tables.Value("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
            ' A view column name is the table name, an underscore and the table column name, e.g.
            ' "COMBOBOXDEF_VALUEST02" and "COMBOBOXITEMCOLOR" give
            ' "COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR".
            _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR", t.COMBOBOXITEMCOLORColumn, Nothing)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
            _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEM", t.COMBOBOXITEMColumn, Nothing)
            MyBase.Columns.Add(_COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a COMBOBOXDEF_VALUEST02Row or the cast throws. The new row view keeps
        ''' this view as its container, which its properties cast back to reach the view columns.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table holding the item and color strings, keyed by a GUID per row and linked to a parent
        ''' row by a second GUID column.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Assigned in each constructor before AddColumns, which adds these exact instances to
            ''' the base collection.
            ''' </summary>
            Public ReadOnly COMBOBOXITEMCOLORColumn As ModelColumn(Of String)
            Public ReadOnly COMBOBOXITEMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parentless constructor, used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST02")
                Me.COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR", Nothing)
                Me.COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM", Nothing)
                ' Order matters: AddColumns reads the two fields just set, so calling it first
                ' would add Nothing. InitClass runs after all columns exist.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
                Me.COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR", Nothing)
                Me.COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh parentless table and hands it to InitClone to complete the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table())
            End Function

            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.COMBOBOXITEMCOLORColumn)
                ' Tags each data column with a "ColFunction" extended property equal to its own
                ' column name.
                CType(Me.COMBOBOXITEMCOLORColumn, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
                MyBase.Columns.Add(Me.COMBOBOXITEMColumn)
                CType(Me.COMBOBOXITEMColumn, ObroFen.Data.ModelColumn).ExtendedProperties("ColFunction") = "COMBOBOXITEM"
                ' Hidden bookkeeping columns follow: "¤RowIdentifier" is flagged as the primary
                ' key, "¤ParentRowIdentifier" holds a GUID for the parent link, and "¤RowIndex" is
                ' an integer defaulting to 0.
                MyBase.Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
                ' The column is looked up again by table and column name after being added, to set
                ' its "IsGuidColumn" flag.
                MyBase.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = (True)
                MyBase.Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                MyBase.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = (True)
                MyBase.Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub

            ''' <summary>
            ''' Create a new view instance. The parent row can be a row of the parent table or of this table;
            ''' without a parent row the view covers the whole table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row the view covers the whole table. Otherwise the runtime type
                ' of parentRow selects the matching view constructor.
                If (parentRow Is Nothing) Then
                    Return New COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
                End If
                ' Reached for any parent row type not handled above; the base decides the result.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overloads Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's RowIdentifier into the primary key column, so a new row's key
                ' value equals its own identifier.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every row made here passes through InitRow, so its key is filled before the
                ' caller sees it.
                Return InitRow(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reports this table as a list kind.
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Its properties cast _container to the owning table to reach the column
            ''' objects, so the row must belong to a COMBOBOXDEF_VALUEST02Table.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub

                Public Property COMBOBOXITEMCOLOR() As String
                    Get
                        ' Reads through the table's COMBOBOXITEMCOLORColumn rather than by name.
                        Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn, value)
                    End Set
                End Property

                Public Property COMBOBOXITEM() As String
                    Get
                        Return Me.Get(CType(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class COMBOBOXDEF_VALUEST02RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName attribute gives the short column name to property-based binding,
            ''' while the property name keeps the table prefix.
            ''' </summary>
            <DisplayName("COMBOBOXITEMCOLOR")>
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR() As String
                Get
                    ' Casts the container to COMBOBOXDEF_VALUEST02View to reach its view column;
                    ' before CreateColumns has run that column is Nothing.
                    Return Me.Get(Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, value)
                End Set
            End Property

            <DisplayName("COMBOBOXITEM")>
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEM() As String
                Get
                    ' Same path as the color property, through the item view column.
                    Return Me.Get(Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
