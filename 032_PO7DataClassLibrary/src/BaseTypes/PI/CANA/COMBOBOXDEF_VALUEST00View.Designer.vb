Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PI.CANA
    Public Class COMBOBOXDEF_VALUEST00View

        Inherits ObroFen.Data.Specialized.ModelView

        ' data columns
        Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)

        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", CType(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", CType(parentRow, ModelRowBase), relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", CType(parentRow, ModelRowBase), relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", CType(parentRow, ModelRowBase), relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", CType(parentRow, ModelRowBase), relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            Dim mt = CType(_tables("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)
            _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST00Table

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY")

            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST00")

                AddColumns()
                InitClass()

            End Sub

            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)

                MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table())
            End Function

            Protected Sub AddColumns()

                ' put the column into the column collection IN THE CORRECT SEQUENCE !!

                Columns.Add(BEZEICHNUNGColumn)
                BEZEICHNUNGColumn.ExtendedProperties.Item("ColFunction") = "DESC"

                Columns.Add(PKEYColumn)
                PKEYColumn.ExtendedProperties.Item("ColFunction") = "KEY"

                Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
                Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

                Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True

                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))

            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.StaticDataSynchronized
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST00Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)

                    MyBase.New(table)

                End Sub

                Public Property BEZEICHNUNG() As String
                    Get
                        Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class COMBOBOXDEF_VALUEST00RowView

            Inherits ModelRowView

            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG() As String
                Get
                    Return [Get](Of String)(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
