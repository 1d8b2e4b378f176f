' Defines a table of COMBOBOXDEF_VALUEST00 rows with two string columns, plus a view that shows
' the same data under column names carrying a prefix. The nested table declares BEZEICHNUNG and
' PKEY, along with row-identifier, parent-row-identifier and row-index columns. It builds typed
' rows and, through CreateView, a view bound either to itself or to a parent row. The view finds
' that table by name when it builds its columns, and wraps each table row in a row view whose
' properties read and write through the view's columns. Each new row takes its primary key from
' its row identifier.
Imports System.ComponentModel
Imports ObroFen.data
Imports ObroFen.data.generic
Imports ObroFen.data.extensions


Namespace BaseTypes.PO.XDOC


    Public Class COMBOBOXDEF_VALUEST00View
        Inherits Data.Specialized.ModelView

        ''' <summary>
        ''' Both fields are assigned only in CreateColumns, so the matching public properties return
        ''' Nothing until that has run.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view of the whole table with no parent. Every constructor passes the same view
        ''' name, so the parent's type only changes how the base class links the view.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST00Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
        End Sub

        ''' <summary>
        ''' Each of these four overloads ties the view to one row type and a relation. CreateView
        ''' picks the overload from the runtime type of the row it is given.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Pairs each view column with its table column under a name that adds the table prefix.
        ''' The view's columns are then added in the order BEZEICHNUNG, then PKEY.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key must match the name the table passes to its base constructor. If the entry
            ' is not a COMBOBOXDEF_VALUEST00Table, DirectCast throws InvalidCastException.
            Dim mt = DirectCast(_tables("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)

            _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)

            _COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", mt.PKEYColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)

        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_PKEYColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a table row for this view. Any inner row other than a COMBOBOXDEF_VALUEST00Row
        ''' makes the cast throw.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the stored data. Its columns are instance fields, so each table or clone gets its
        ''' own column objects.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits Data.Specialized.ModelTable

            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY")

            ''' <summary>
            ''' Parameterless and protected so that Clone can build an empty instance. Columns must
            ''' exist before InitClass runs.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST00")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST00Table)
            End Function

            ''' <summary>
            ''' Adds the two data columns, tagged with their ColFunction roles (description and
            ''' key), and then the bookkeeping columns. Column(TableName, ...) only finds a column
            ''' after Columns.Add, so each tag line has to follow its Add.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(BEZEICHNUNGColumn)
                BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = PatConstants.ColFunc_Desc

                Columns.Add(PKEYColumn)
                PKEYColumn.ExtendedProperties("ColFunction") = PatConstants.ColFunc_Key

                ' The row-identifier Guid column is the one marked as primary key.
                Columns.Add(New Data.GuidColumn(ModelColumn.PropNameRowIdentifier) With {.IsPKey = True})
                Column(Me.TableName, ModelColumn.PropNameRowIdentifier).ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New Data.GuidColumn(ModelColumn.PropNameParentRowIdentifier))
                Column(Me.TableName, ModelColumn.PropNameParentRowIdentifier).ExtendedProperties("IsGuidColumn") = True
                ' Row index defaults to -1 until a real position is assigned.
                Columns.Add(New Data.Generic.ModelColumn(Of Integer)(ModelColumn.PropNameRowIdx, -1))

            End Sub

            ''' <summary>
            ''' With no parent row, it returns an unparented view. A parent of one of the four known
            ''' types selects the matching constructor.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

                Dim result As ModelView
                If parentRow Is Nothing Then
                    result = New COMBOBOXDEF_VALUEST00View(Me)
                Else
                    If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                        result = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                        result = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                        result = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                        result = New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                    Else
                        ' Parent rows of any other type are handed to the base implementation,
                        ' which decides the view.
                        result = MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If
                Return result

            End Function

            ''' <summary>
            ''' Copies the row identifier into the primary-key column, so a new row's key equals its
            ''' identifier. For example, identifier G gives key G.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Every row made here goes through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table kind as PComprise for code that branches on TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.PComprise
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits data.ModelRow

                Sub New(table As COMBOBOXDEF_VALUEST00Table)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Casts the owning container to this table type to reach its column. A row held by
                ''' another table type throws here.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property PKEY As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits data.ModelRowView

            ''' <summary>
            ''' DisplayName lets property grids and descriptors show the short column name instead
            ''' of the prefixed property name.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <DisplayName("PKEY")>
            Public Property COMBOBOXDEF_VALUEST00_PKEY As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace
