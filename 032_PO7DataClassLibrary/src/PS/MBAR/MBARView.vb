' Typed root view, table, row and row-view classes for MBAR. A view built from a document creates
' a new MBARTable, whose CreateChildTables constructs seven child tables with the MBAR table as
' their parent. The table's factory members produce MBARRow, and the view's NewRow wraps each one
' in an MBARRowView. Both the row and the row view expose TargetPKey, which is taken from the
' row's PKEY.
Imports ObroFen.Data

Namespace PS.MBAR

    Public Class MBARView
        Inherits BaseTypes.PS.MBAR.MBARView

        Public Sub New(ByVal document As MBARDocument)
            ' Chains to the table constructor, so each view created from a document owns a fresh
            ' MBARTable.
            Me.New(New MBARTable(document))
        End Sub

        Public Sub New(ByVal mt As MBARTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As MBARView.MBARRowView, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.MBAR.MBARView.MBARRowView), relation)
        End Sub

        Public Sub New(ByVal parentRow As MBARView.MBARTable.MBARRow, ByVal relation As ModelRelation)
            MyBase.New(CType(parentRow, BaseTypes.PS.MBAR.MBARView.MBARTable.MBARRow), relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException if the inner row is not an MBARRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New MBARView.MBARRowView(Me, CType(innerRow, MBARView.MBARTable.MBARRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MBARView.MBARRowView)
            End Get
        End Property

        Public Class MBARTable
            Inherits BaseTypes.PS.MBAR.MBARView.MBARTable

            ''' <summary>
            ''' Empty instance used by Clone, which passes it to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As MBARDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New MBARView.MBARTable)
            End Function

            ''' <summary>
            ''' Constructs each child table with this table as its parent, two of them as typed
            ''' subclasses and the rest as base types. Any linkage is made by their constructors.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                Dim tST02 As New MBARST02View.MBARST02Table(Me)
                Dim tST01 As New MBARST01View.MBARST01Table(Me)
                Dim tEnID As New MBARView.USERDATAENIDBERTable(Me)
                Dim tZuID As New MBARView.USERDATZUIDBERTable(Me)
                Dim tContext As New BaseTypes.PS.MBAR.MBARView.CONTEXTTable(Me)
                Dim tFuncCost As New BaseTypes.PS.MBAR.MBARView.FNCOSTable(Me)
                Dim tTgtKey As New BaseTypes.PS.MBAR.MBARView.TARGETKEYTable(Me)

            End Sub

            ''' <summary>
            ''' Ignores the relation and the parent, and always returns an unparented view over this
            ''' table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Return New MBARView(Me)
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MBARRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MBARRow)
                End Get
            End Property

            Public Class MBARRow
                Inherits BaseTypes.PS.MBAR.MBARView.MBARTable.MBARRow

                Public Sub New(ByVal table As MBARTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Returns the second '|'-separated segment of PKEY, or PKEY itself when there is
                ''' no separator. For example, "A|B|C" gives "B", "A|" gives an empty string, and
                ''' "ABC" gives "ABC". A null or empty PKEY is returned as it is.
                ''' </summary>
                Public ReadOnly Property TargetPKey As String
                    Get
                        If Not String.IsNullOrEmpty(PKEY) Then
                            Dim sa As String() = PKEY.Split("|"c)
                            If sa.Length > 1 Then Return sa(1)
                        End If
                        Return PKEY

                    End Get

                End Property

            End Class

        End Class

        Public Class MBARRowView
            Inherits BaseTypes.PS.MBAR.MBARView.MBARRowView

            Public Sub New(ByVal container As MBARView, ByVal innerRow As MBARView.MBARTable.MBARRow)
                MyBase.New(container, innerRow)
            End Sub

            Public ReadOnly Property TargetPKey As String
                Get
                    ' Delegates to the underlying row. The cast holds because the constructor
                    ' accepts only an MBARRow.
                    Return CType(MyBase.Row, MBARView.MBARTable.MBARRow).TargetPKey
                End Get
            End Property
        End Class

    End Class

End Namespace
