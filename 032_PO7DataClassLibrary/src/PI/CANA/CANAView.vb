' Root view and table for the CANA document. CANADocument.CreateMainRowContainer calls the
' constructor that takes a document, and that constructor builds a fresh CANATable. The table then
' creates eight child tables: four from the CANAST views in this namespace, two referenced through
' CANAView and two from the base types. Unlike the child tables, CANATable.CreateView ignores its
' parent arguments.
Namespace PI.CANA
    '/// <summary>Tabella di Camera di Analisi</summary>
    Public Class CANAView
        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAView

        ''' <summary>
        ''' Chains to the table constructor, so every view made this way owns a new CANATable for
        ''' the given document.
        ''' </summary>
        Public Sub New(ByVal document As CANADocument)
            Me.New(New CANATable(document))
        End Sub

        Public Sub New(ByVal mt As CANATable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent given as a CANA view row. The next constructor accepts it as a table row, and
        ''' both pass the relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANARowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANATable.CANARow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a view row bound to this view. CType throws InvalidCastException
        ''' for any row that is not a CANARow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New CANARowView(Me, CType(innerRow, CANATable.CANARow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CANARowView)
            End Get
        End Property

        Public Class CANATable
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAView.CANATable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal document As CANADocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Uses the protected empty constructor, so the clone returned by the base InitClone is
            ''' still a CANATable.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return MyBase.InitClone(New CANATable())
            End Function

            ''' <summary>
            ''' Each line constructs one child table with this table as parent. CANAST02Table and
            ''' CANAST03Table take a CANATable for this in their constructors.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                childTable = New CANAST04View.CANAST04Table(Me)
                childTable = New CANAST01View.CANAST01Table(Me)
                childTable = New CANAST02View.CANAST02Table(Me)
                childTable = New CANAST03View.CANAST03Table(Me)
                childTable = New CANAView.USERDATZUIDBERTable(Me)
                childTable = New CANAView.USERDATAENIDBERTable(Me)
                childTable = New PO7DataClassLibrary.BaseTypes.PI.CANA.CANAView.STPJIDTable(Me)
                childTable = New PO7DataClassLibrary.BaseTypes.PI.CANA.CANAView.EAMSIDTable(Me)
            End Sub


            ''' <summary>
            ''' Ignores both parentRelation and parentRow and always returns an unfiltered CANAView
            ''' over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                Return New CANAView(Me)
            End Function

            ''' <summary>
            ''' Always creates a CANARow owned by this table and returns it after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return InitRow(New CANARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CANARow)
                End Get
            End Property

            Public Class CANARow
                Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAView.CANATable.CANARow

                Public Sub New(ByVal table As CANATable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class


        Public Class CANARowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAView.CANARowView

            Public Sub New(ByVal container As CANAView, ByVal innerRow As CANATable.CANARow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
