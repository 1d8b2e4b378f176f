' Builds the AKTEST19 view that presents AKTEST19 rows together with their WICHTUZ child values as
' flat columns. Every constructor names the view AKTE_AKTEST19. A view covers either a whole
' AKTEST19Table or sits under a parent AKTE or AKTEST19 row with a relation, matching the choices
' made by AKTEST19Table.CreateView. CreateColumns creates one two-type column per WICHTUZ value
' column and stores it in a field that the row view's properties read. NewRow wraps each
' underlying row in an AKTEST19RowView.
Imports System.Runtime.CompilerServices
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST19View
        Inherits ObroFen.Data.Specialized.ModelView

        Public Sub New(mt As AKTEST19Table)
            MyBase.New("AKTE_AKTEST19", mt)
        End Sub
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST19", parentRow, relation)
        End Sub
        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST19", parentRow, relation)
        End Sub
        Public Sub New(parentRow As AKTEST19RowView, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST19", parentRow, relation)
        End Sub
        Public Sub New(parentRow As AKTEST19Table.AKTEST19Row, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST19", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the WICHTUZ table by name from _tables; the CType throws InvalidCastException if
        ''' that entry is not a WICHTUZTable. Each view column is built over the matching WICHTUZ
        ''' column and stored in its field before being added. AKTEST19RowView reads these fields
        ''' through the public properties below and would get Nothing for any column not created
        ''' here.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim wichtuzTable = CType(_tables.Value("WICHTUZ"), WICHTUZTable)
            _WICHTUZ_VALUEColumn = New ModelColumn(Of String, String)("WICHTUZ_VALUE", wichtuzTable.VALUEColumn, Nothing, Nothing)
            Columns.Add(_WICHTUZ_VALUEColumn)
            _WICHTUZ_VALUEFICColumn = New ModelColumn(Of String, String)("WICHTUZ_VALUEFIC", wichtuzTable.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_WICHTUZ_VALUEFICColumn)
            _WICHTUZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("WICHTUZ_VALUEQMODE", wichtuzTable.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_WICHTUZ_VALUEQMODEColumn)
            _WICHTUZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WICHTUZ_VALUEINFOCONDPARAM", wichtuzTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_WICHTUZ_VALUEINFOCONDPARAMColumn)
            _WICHTUZ_VALUEDBColumn = New ModelColumn(Of String, String)("WICHTUZ_VALUEDB", wichtuzTable.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_WICHTUZ_VALUEDBColumn)
        End Sub

#Region "Columns"

        ' Variablendefinitionen für die Columns der View
        Protected _WICHTUZ_VALUEColumn As ModelColumn(Of String, String)
        Protected _WICHTUZ_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _WICHTUZ_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _WICHTUZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WICHTUZ_VALUEDBColumn As ModelColumn(Of String, String)

        ' Property-Definitionen für den Zugriff auf die Columns
        Public ReadOnly Property WICHTUZ_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _WICHTUZ_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property WICHTUZ_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _WICHTUZ_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property WICHTUZ_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _WICHTUZ_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property WICHTUZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _WICHTUZ_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WICHTUZ_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _WICHTUZ_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps the inner row in the typed row view, so innerRow must be an AKTEST19Row or the
        ''' cast throws. RowType below reports the same AKTEST19RowView type.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST19RowView(Me, CType(innerRow, AKTEST19Table.AKTEST19Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST19RowView)
            End Get
        End Property

    End Class

End Namespace
