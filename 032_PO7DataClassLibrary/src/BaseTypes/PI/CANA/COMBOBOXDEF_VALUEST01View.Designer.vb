Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PI.CANA
    Public Class COMBOBOXDEF_VALUEST01View

        Inherits ObroFen.Data.Specialized.ModelView

        ' data columns
        Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)

        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", CType(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", CType(parentRow, ModelRowBase), relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", CType(parentRow, ModelRowBase), relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", CType(parentRow, ModelRowBase), relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", CType(parentRow, ModelRowBase), relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            Dim mt = CType(_tables("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)
            _COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", mt.FarbeColumn, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)
            _COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", mt.IDColumn, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)
        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST01_FarbeColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST01_IDColumn
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST01Table

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly FarbeColumn As ModelColumn(Of String) = New ModelColumn(Of String)("Farbe")
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")

            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST01")

                AddColumns()
                InitClass()

            End Sub

            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)

                MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table())
            End Function

            Protected Sub AddColumns()

                ' put the column into the column collection IN THE CORRECT SEQUENCE !!

                Columns.Add(FarbeColumn)
                FarbeColumn.ExtendedProperties.Item("ColFunction") = "COLOR"

                Columns.Add(IDColumn)
                IDColumn.ExtendedProperties.Item("ColFunction") = "KEY"

                Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
                Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

                Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True

                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))

            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST01View(Me)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.StaticDataSynchronized
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST01Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)

                    MyBase.New(table)

                End Sub

                Public Property Farbe() As String
                    Get
                        Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class COMBOBOXDEF_VALUEST01RowView

            Inherits ModelRowView

            <System.ComponentModel.DisplayName("Farbe")> _
            Public Property COMBOBOXDEF_VALUEST01_Farbe() As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID")> _
            Public Property COMBOBOXDEF_VALUEST01_ID() As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
