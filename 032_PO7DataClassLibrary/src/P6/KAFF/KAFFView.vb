' Provides the GUI variants of the KAFF root view, its table, table row and row view. The document
' creates a KAFFView, which builds a fresh KAFFTable for that document. The table's CreateView
' always returns a root view, and the view wraps each table row in a KAFFRowView. That row view
' adds an OutputType derived from the primary key and raises a change notification for it whenever
' the key column changes.
Imports ObroFen.Data
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized

Namespace P6.KAFF
    Public Class KAFFView
        Inherits BaseTypes.P6.KAFF.KAFFView

        ''' <summary>
        ''' Chains to the table overload, so every document-based view owns a new KAFFTable created
        ''' for that document.
        ''' </summary>
        Public Sub New(ByVal document As KAFFDocument)
            Me.New(New KAFFTable(document))
        End Sub

        Public Sub New(ByVal mt As KAFFTable)
            MyBase.new(mt)
        End Sub

        Public Sub New(ByVal parentRow As KAFFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As KAFFTable.KAFFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' The inner row must be a KAFFRow; CType raises InvalidCastException for any other type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New KAFFRowView(Me, CType(innerRow, KAFFTable.KAFFRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(KAFFRowView)
            End Get
        End Property

        Public Class KAFFTable
            Inherits BaseTypes.P6.KAFF.KAFFView.KAFFTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As KAFFDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KAFFTable())
            End Function

            Protected Overrides Sub CreateChildTables()
                Dim t As ObroFen.Data.ModelTable

                ' Four child tables are built with this table as their parent; t only holds each
                ' new instance in turn.
                t = New PRGERLTable(Me)
                t = New UIDERLTable(Me)
                t = New KAFFView.USERDATAENIDBERTable(Me)
                t = New KAFFView.USERDATZUIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Both arguments are ignored: whatever the parent, the result is a root KAFFView over
            ''' this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New KAFFView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New KAFFRow(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KAFFRow)
                End Get
            End Property

            Public Class KAFFRow
                Inherits BaseTypes.P6.KAFF.KAFFView.KAFFTable.KAFFRow

                Public Sub New(ByVal table As KAFFTable)
                    MyBase.new(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row view made by KAFFView.NewRow; on top of the base row view it adds the key-derived
        ''' OutputType.
        ''' </summary>
        Public Class KAFFRowView
            Inherits BaseTypes.P6.KAFF.KAFFView.KAFFRowView

            Public Sub New(ByVal container As KAFFView, ByVal innerRow As KAFFTable.KAFFRow)
                MyBase.New(container, innerRow)
            End Sub

            Protected Overrides Sub OnPropertyChanged(ByVal e As PropertyChangedEventArgs)
                MyBase.OnPropertyChanged(e)
                ' Compares by reference against the key column of the owning view, which must be a
                ' KAFFView or DirectCast throws. OutputType has no column of its own, so listeners
                ' learn of its change only through this extra notification.
                If e.Column Is DirectCast(View, KAFFView)._KAFF_PKEYColumn Then
                    OnPropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("OutputType"))
                End If
            End Sub

            Public ReadOnly Property OutputType As String
                Get
                    ' Drops the first two characters of the key. A key of "ABX1" gives "X1", a
                    ' two-character key gives an empty string, and a shorter key makes Substring
                    ' throw ArgumentOutOfRangeException.
                    Return KAFF_PKEY.Substring(2)
                End Get
            End Property

        End Class

    End Class

End Namespace
