' Maps the COMBOBOXDEF_VALUEST02 table into a typed table, row and view layer, with Farbe and
' Eintrag tagged by ColFunction as combo box item colour and item. The table owns the two string
' columns plus hidden key, parent key and index columns. The view wraps each string column in a
' prefixed view column built in CreateColumns, and its row views read and write through those view
' columns. A view is made either over the table alone or below a parent row and relation, and the
' table's CreateView picks the constructor from the parent row's runtime type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Imports PatConstants

Namespace BaseTypes.PO.XDOC

    Partial Public Class COMBOBOXDEF_VALUEST02View
        Inherits ObroFen.Data.Specialized.ModelView
        ' Es werden alle Spalten der TabelleCOMBOBOXDEF_VALUEST02 als statische Spalten abgebildet.
        ' Die interne Namensgebung wird durch "<Tabellenname>_" ergänzt. 
        Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Both view column fields stay Nothing until CreateColumns runs, and the read-only
        ''' properties below return them as they are.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)

        Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
            ' Root view over the table with no parent row, using the same view name as every other
            ' constructor.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
        End Sub
#Region "Spezielle Konstruktoren"

        ''' <summary>
        ''' Child view constructors pair a parent row or row view with the relation linking it; the
        ''' two VALUEST02 variants accept a row of this same table as parent.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST02RowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Looks the table up as "COMBOBOXDEF_VALUEST02", so this name must match the one the table
        ''' passes to its base constructor.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' COMBOBOXDEF_VALUEST02 
            Dim mt = CType(Tables("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)
            ' Farbe
            _COMBOBOXDEF_VALUEST02_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe", mt.FarbeColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)
            ' Eintrag
            _COMBOBOXDEF_VALUEST02_EintragColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag", mt.EintragColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)
        End Sub
        ' Zugriffsmöglichkeit auf die statischen Column-Objekte
        ' COMBOBOXDEF_VALUEST02
        Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_FarbeColumn
            End Get
        End Property
        Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_EintragColumn
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException if the inner row is not a
        ''' COMBOBOXDEF_VALUEST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
        End Function

        ''' <summary>
        ''' Matches the row view class that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property
    End Class

    Partial Public Class COMBOBOXDEF_VALUEST02View

        ''' <summary>
        ''' Both constructors create the string columns first, then AddColumns registers them with
        ''' the hidden columns, then InitClass runs.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits ObroFen.Data.Specialized.ModelTable
            ' Es werden alle Spalten der TabelleCOMBOBOXDEF_VALUEST02 als statische Spalten abgebildet.
            Public ReadOnly FarbeColumn As ModelColumn(Of String)
            Public ReadOnly EintragColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone to get a fresh table of the same type.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST02")
                ' Es werden alle Spalten der Tabelle als statische Spalten abgebildet. 
                ' Farbe
                FarbeColumn = New ModelColumn(Of String)("Farbe")
                ' Eintrag
                EintragColumn = New ModelColumn(Of String)("Eintrag")
                ' AddColumns must come after the field assignments, since it adds FarbeColumn and
                ' EintragColumn, which are Nothing before this point.
                AddColumns()
                InitClass()
            End Sub
#Region "Spezielle Konstruktoren"

            ''' <summary>
            ''' Table placed below a COMBOBOXDEF parent table; column setup is the same as in the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
                ' Es werden alle Spalten der Tabelle als statische Spalten abgebildet. 
                ' Der Primaryhandler wird extra behandelt
                ' Farbe
                FarbeColumn = New ModelColumn(Of String)("Farbe")
                ' Eintrag
                EintragColumn = New ModelColumn(Of String)("Eintrag")
                AddColumns()
                InitClass()
            End Sub

#End Region

            ''' <summary>
            ''' The clone's base comes from the parameterless constructor, so no parent table is
            ''' passed to it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST02Table)
            End Function

            Protected Sub AddColumns()
                Columns.Add(FarbeColumn)
                ' ColFunction tags each column's role: COMBOBOXITEMCOLOR for Farbe, COMBOBOXITEM
                ' for Eintrag.
                FarbeColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
                Columns.Add(EintragColumn)
                EintragColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"
                ' ¤RowIdentifier is the primary key; InitRow fills it with each new row's
                ' RowIdentifier.
                Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
                ' The lookup by table and column name works only after the Columns.Add above has
                ' registered the column.
                MyBase.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
                ' ¤ParentRowIdentifier is flagged as a Guid column like the key, but without
                ' IsPKey.
                Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                MyBase.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
                ' ¤RowIndex is an Integer column created with 0 as its second constructor
                ' argument.
                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub
            ' CreateView
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Nothing gives a root view, the four known row and row view types each get their
                ' typed constructor, and any other type goes to the base implementation.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)

                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)

                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)

                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's own identifier into the primary key column, so a row whose
                ' RowIdentifier is some Guid g gets ¤RowIdentifier = g.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                ' Every row made here passes through InitRow, so the key is set before the row is
                ' returned.
                Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.WithEntikeDef
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties find their columns through _container, which must be a
            ''' COMBOBOXDEF_VALUEST02Table or the DirectCast throws.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub

                Public Property Farbe As String
                    Get
                        ' Reads through the table's unprefixed Farbe column, not the view column.
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn, value)
                    End Set
                End Property
                Public Property Eintrag As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn, value)
                    End Set
                End Property

            End Class
        End Class
    End Class

    Partial Public Class COMBOBOXDEF_VALUEST02View
        Partial Public Class COMBOBOXDEF_VALUEST02RowView
            Inherits ModelRowView
            ' Alle Spalten der Tabelle erhalten Eigenschaften. 
            ' Das erleichtert den Zugriff auf die Inhalte der View 
            ' Der interne Name wird hier "kurz" gehalten. Als DisplayName gibt es die im Zielsystem angezeigte Bezeichnung 
            ' COMBOBOXDEF_VALUEST02
            <DisplayName("Farbe")>
            Public Property COMBOBOXDEF_VALUEST02_Farbe As String
                Get
                    ' Row view values go through the view's prefixed columns; _container must be a
                    ' COMBOBOXDEF_VALUEST02View, and the column is Nothing if CreateColumns has
                    ' not run.
                    Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, value)
                End Set
            End Property
            <DisplayName("Eintrag")>
            Public Property COMBOBOXDEF_VALUEST02_Eintrag As String
                Get
                    ' Same access path as Farbe, using the prefixed Eintrag view column.
                    Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, value)
                End Set
            End Property

        End Class
    End Class

End Namespace
