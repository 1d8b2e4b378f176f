Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Logging

Namespace P6.K011

    ''' <summary>
    ''' Main view of a K011 document, buildable directly from the document. Its rows react to
    ''' changes of the key column.
    ''' </summary>
    Public Class K011View
        Inherits BaseTypes.P6.K011.K011View


#Region "Constructors"

        ''' <summary>
        ''' Creates a new instance and creates an underlying data table.
        ''' </summary>
        ''' <param name="document">Parent document.</param>
        Public Sub New(ByVal document As K011Document)
            ' Each view created from a document gets a fresh K011Table. Pass a table instead to
            ' share one.
            Me.New(New K011Table(document))
        End Sub

        ''' <summary>
        ''' Creates a new instance associated with existing data table
        ''' </summary>
        ''' <param name="mt">The data table.</param>
        Public Sub New(ByVal mt As K011Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011View.K011Table.K011Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "ModelView implementation"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a row view using a given inner row instance and returns it.
        ''' </summary>
        ''' <param name="innerRow">The inner row instance.</param>
        ''' <returns>A row view instance.</returns>
        Protected Overrides Overloads Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a K011Row.
            Return New K011RowView(Me, DirectCast(innerRow, K011View.K011Table.K011Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must match the type NewRow returns.
                Return GetType(K011RowView)
            End Get
        End Property

#End Region

#Region "Embedded classes"

        Public Class K011Table
            Inherits BaseTypes.P6.K011.K011View.K011Table

            ''' <summary>
            ''' Protected so that only Clone can create a table without a document.
            ''' </summary>
            Protected Sub New()
                'not allowed
            End Sub

            Public Sub New(ByVal document As K011Document)
                MyBase.New(document)
            End Sub


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K011Table.K011Row)
                End Get
            End Property

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New K011Table.K011Row(Me))
            End Function

            ''' <summary>
            ''' Clones table wothout data (structure only)
            ''' </summary>
            ''' <returns>Cloned table without data</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Structure-only copy. The new table has no document and no rows, and InitClone
                ' copies the structure onto it.
                Return MyBase.InitClone(New K011Table())

            End Function

            ''' <summary>
            ''' Ignores both arguments and always returns an unfiltered view over this table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                Return New K011View(Me)


            End Function

            ''' <summary>
            ''' Method to create all the views of underlying view
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' The only child table, K011ST01, is created with this table as its parent.
                ' K011ST01Table then adds two further child tables of its own.
                Dim DAT_I As New K011ST01View.K011ST01Table(Me)


            End Sub

            Public Class K011Row
                Inherits BaseTypes.P6.K011.K011View.K011Table.K011Row

                Public Sub New(ByVal table As K011Table)
                    MyBase.New(table)


                End Sub


            End Class
        End Class

        ''' <summary>
        ''' Represents an instance of a row that is used in GUI.
        ''' </summary>
        Public Class K011RowView
            Inherits BaseTypes.P6.K011.K011View.K011RowView

            ''' <summary>
            ''' Creates a view row instance.
            ''' </summary>
            ''' <param name="container">The associated view.</param>
            ''' <param name="innerRow">The underlying data row.</param>
            Public Sub New(ByVal container As K011View, ByVal innerRow As K011View.K011Table.K011Row)
                MyBase.New(container, innerRow)
            End Sub


            ''' <summary>
            ''' The base handler runs before the key-column check, so its reaction to the change
            ''' always comes first.
            ''' </summary>
            Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
                MyBase.OnPropertyChanged(e)

                ' The key column is matched by object reference, not by name. DirectCast throws
                ' InvalidCastException if View is not a K011View.
                If e.Column Is DirectCast(View, K011View)._K011_PKEYColumn Then

                    ' CStr throws InvalidCastException if the new value cannot be converted to
                    ' String.
                    Dim raw_K011_PKEY As String = CStr(e.NewValue)

                End If

            End Sub

        End Class

#End Region

    End Class

End Namespace
