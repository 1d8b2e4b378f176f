' Provides the COMBOBOXDEF_VALUEST01 table and its view, holding the string columns Farbe and ID.
' The table adds a Guid row identifier that serves as primary key, a parent Guid and a row index.
' Its CreateView returns a view matched to the type of any parent row. The view resolves that
' table through its table dictionary to create prefixed view columns, and its row views access
' data only through those columns. New table rows receive a primary-key value equal to their row
' identifier as soon as NewRow builds them.
Imports System.ComponentModel
Imports ObroFen.data
Imports ObroFen.data.generic
Imports ObroFen.data.extensions


Namespace BaseTypes.PO.XDOC


    Public Class COMBOBOXDEF_VALUEST01View
        Inherits Data.Specialized.ModelView

        ''' <summary>
        ''' These stay Nothing until CreateColumns assigns them. Code that reads the column
        ''' properties earlier gets Nothing.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' A standalone view over the given table. This constructor and the parent-row ones below
        ''' all use the name COMBOBOXDEF_COMBOBOXDEF_VALUEST01.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST01Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
        End Sub

        ''' <summary>
        ''' The parent-bound overloads differ only in parameter type. Each one forwards the row and
        ''' relation unchanged to the base constructor.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' View column names are the table column names with the prefix COMBOBOXDEF_VALUEST01_. For
        ''' example, Farbe becomes COMBOBOXDEF_VALUEST01_Farbe.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The lookup fails if the table was registered under a different name than
            ' COMBOBOXDEF_VALUEST01. An entry of another type makes DirectCast raise
            ' InvalidCastException.
            Dim mt = DirectCast(_tables("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)

            _COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", mt.FarbeColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)

            _COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", mt.IDColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)

        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST01_FarbeColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST01_IDColumn
            End Get
        End Property


        ''' <summary>
        ''' The base view calls this for each inner row. Passing a row from another table type
        ''' breaks the cast.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' The backing table. Clone and the parent constructor both run AddColumns and then
        ''' InitClass, in that order.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01Table
            Inherits Data.Specialized.ModelTable

            Public ReadOnly FarbeColumn As New ModelColumn(Of String)("Farbe")
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")

            ''' <summary>
            ''' Used only by Clone through InitClone, so outside code cannot create a table without
            ''' a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST01")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST01Table)
            End Function

            ''' <summary>
            ''' Farbe is tagged ColFunc_Color and ID is tagged ColFunc_Key. The tags can only be set
            ''' once each column is in Columns.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(FarbeColumn)
                FarbeColumn.ExtendedProperties("ColFunction") = PatConstants.ColFunc_Color

                Columns.Add(IDColumn)
                IDColumn.ExtendedProperties("ColFunction") = PatConstants.ColFunc_Key

                ' Marks the row-identifier column as the primary key and flags it, like the parent
                ' identifier, with IsGuidColumn.
                Columns.Add(New Data.GuidColumn(ModelColumn.PropNameRowIdentifier) With {.IsPKey = True})
                Column(Me.TableName, ModelColumn.PropNameRowIdentifier).ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New Data.GuidColumn(ModelColumn.PropNameParentRowIdentifier))
                Column(Me.TableName, ModelColumn.PropNameParentRowIdentifier).ExtendedProperties("IsGuidColumn") = True
                ' A new row's index starts at -1.
                Columns.Add(New Data.Generic.ModelColumn(Of Integer)(ModelColumn.PropNameRowIdx, -1))

            End Sub

            ''' <summary>
            ''' The TypeOf tests run in order and the first match wins. A Nothing parent yields a
            ''' view over this table alone.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

                Dim result As ModelView
                If parentRow Is Nothing Then
                    result = New COMBOBOXDEF_VALUEST01View(Me)
                Else
                    If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                        result = New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                        result = New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                        result = New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                        result = New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
                    Else
                        ' Unknown parent types fall through to the base class's own CreateView.
                        result = MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If
                Return result

            End Function

            ''' <summary>
            ''' Sets the primary-key cell to RowIdentifier, so a row's key and its identifier start
            ''' out equal.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Builds a typed row and runs it through InitRow, so callers always receive a keyed
            ''' row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Always reports PComprise for this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PComprise
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST01Row
                Inherits data.ModelRow

                Sub New(table As COMBOBOXDEF_VALUEST01Table)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Reads and writes the shared FarbeColumn of the owning table, reached through a
                ''' cast of _container.
                ''' </summary>
                Public Property Farbe As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class COMBOBOXDEF_VALUEST01RowView
            Inherits data.ModelRowView

            ''' <summary>
            ''' The attribute supplies the plain name Farbe to component-model consumers, while the
            ''' property keeps its prefixed name.
            ''' </summary>
            <DisplayName("Farbe")>
            Public Property COMBOBOXDEF_VALUEST01_Farbe As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
                End Set
            End Property

            <DisplayName("ID")>
            Public Property COMBOBOXDEF_VALUEST01_ID As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace
