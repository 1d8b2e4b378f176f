' Holds a SERIAL string of a COMU document in a single-row table and exposes it through a view
' column renamed PARAMS_SERIAL. The table is created under the COMU document, adds only SERIAL and
' a ¤RowIndex column, and reports itself as SINGLEROW. Whatever parent it is offered, the table's
' CreateView returns a top-level view over the table. The view turns each inner row into a row
' view that reads and writes SERIAL through the wrapped column.
Imports PatConstants
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

Namespace BaseTypes.PO.COMU

    Public Class PARAMSView
        Inherits ObroFen.Data.Specialized.ModelView

        Protected _PARAMS_SERIALColumn As ModelColumn(Of String, String)

        Public Sub New(mt As PARAMSView.PARAMSTable)
            MyBase.New("PARAMS", mt)
        End Sub

        ''' <summary>
        ''' CreateView never calls these parent-row overloads, so they are reached only when code
        ''' constructs the view directly.
        ''' </summary>
        Public Sub New(parentRow As COMUView.COMURowView, relation As ModelRelation)
            MyBase.New("PARAMS", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMUView.COMUTable.COMURow, relation As ModelRelation)
            MyBase.New("PARAMS", parentRow, relation)
        End Sub

        Public Sub New(parentRow As PARAMSView.PARAMSRowView, relation As ModelRelation)
            MyBase.New("PARAMS", parentRow, relation)
        End Sub

        Public Sub New(parentRow As PARAMSView.PARAMSTable.PARAMSRow, relation As ModelRelation)
            MyBase.New("PARAMS", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The key PARAMS must match the name PARAMSTable passes to its base constructor.
            Dim table As PARAMSView.PARAMSTable = _tables("PARAMS")

            _PARAMS_SERIALColumn = New ModelColumn(Of String, String)("PARAMS_SERIAL", table.SERIALColumn, Nothing, 0)
            Columns.Add(_PARAMS_SERIALColumn)

        End Sub

        Public ReadOnly Property PARAMS_SERIALColumn As ModelColumn(Of String, String)
            Get
                Return _PARAMS_SERIALColumn
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The CType throws InvalidCastException if the inner row is not a PARAMSRow.
            Return New PARAMSView.PARAMSRowView(Me, CType(innerRow, PARAMSView.PARAMSTable.PARAMSRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(PARAMSView.PARAMSRowView)
            End Get
        End Property


        Public Class PARAMSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly SERIALColumn As ModelColumn(Of String)


            Protected Sub New()
                MyBase.New("PARAMS")


                SERIALColumn = New ModelColumn(Of String)("SERIAL", 0)

                ' Columns
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Belongs directly to the COMU document rather than to a parent table. Within this
            ''' code, only Clone uses the parameterless constructor.
            ''' </summary>
            Public Sub New(document As COMUDocument)
                MyBase.New("PARAMS", document)


                SERIALColumn = New ModelColumn(Of String)("SERIAL", 0)

                ' Columns
                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PARAMSView.PARAMSTable())
            End Function

            ''' <summary>
            ''' No GUID key or parent-key columns are added here. NewRow therefore relies on the
            ''' base InitRow, which this table does not override.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(SERIALColumn)
                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Ignores both parentRelation and parentRow, so every view it returns sits over
                ' this table itself.
                Return New PARAMSView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PARAMSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(PARAMSRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' SINGLEROW sets this table apart from the TABLE kind that the
                    ' COMBOBOXDEF_VALUEST02 table reports.
                    Return enumTableKind.SINGLEROW
                End Get
            End Property


            Public Class PARAMSRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As PARAMSTable)
                    MyBase.New(table)
                End Sub

                Public Property SERIAL As String
                    Get
                        ' The DirectCast throws InvalidCastException if the row's container is not
                        ' a PARAMSTable.
                        Return [Get](Of String)(DirectCast(_container, PARAMSTable).SERIALColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, PARAMSTable).SERIALColumn, value)
                    End Set
                End Property

            End Class


        End Class


        Partial Public Class PARAMSRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Here the display name repeats the prefixed property name rather than the bare column
            ''' name.
            ''' </summary>
            <DisplayName("PARAMS_SERIAL")>
            Public Property PARAMS_SERIAL As String
                Get
                    Return [Get](Of String)(DirectCast(_container, PARAMSView).PARAMS_SERIALColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, PARAMSView).PARAMS_SERIALColumn, value)
                End Set
            End Property


        End Class

    End Class

End Namespace
