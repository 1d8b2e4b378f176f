' Supplies the typed view, table, row and row-view classes for a level beneath USERAPDXTable,
' which constructs an APDFBERTable whenever it creates its child tables. CreateView turns a parent
' row, or no parent, into a matching view by trying each accepted parent type in turn. Each view
' wraps table rows in APDFBERRowView through its own NewRow. The table's NewRow and RowType name
' APDFBERRow, and the view's name APDFBERRowView, so the two pairs must stay in step.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Attributes

Namespace PS.USERAPDX
    Public Class APDFBERView
       Inherits BaseTypes.PS.USERAPDX.APDFBERView

        ''' <summary>
        ''' View over the whole table, used by CreateView when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As APDFBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These four constructors take a USERAPDX row view or row, or a row view or row of this
        ''' type, each with the relation that connects it to the child rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As USERAPDX.USERAPDXView.USERAPDXRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As USERAPDXView.USERAPDXTable.USERAPDXRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As APDFBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As APDFBERTable.APDFBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException unless the inner row is an APDFBERRow, so the view
        ''' only works over rows from APDFBERTable.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New APDFBERRowView(Me, CType(innerRow, APDFBERTable.APDFBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(APDFBERRowView)
            End Get
        End Property


        Public Class APDFBERTable
            Inherits BaseTypes.PS.USERAPDX.APDFBERView.APDFBERTable

            ''' <summary>
            ''' Gives Clone an empty table to hand to InitClone, with no parent table required.
            ''' </summary>
            Protected Sub New()

            End Sub

            Public Sub New(parentTable As USERAPDX.USERAPDXView.USERAPDXTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New APDFBERTable())
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Checks run from top to bottom, and the first match wins. For example, passing a
                ' USERAPDXRowView with relation R returns New APDFBERView(rowView, R), while
                ' Nothing returns a view over the whole table. A parent row of a class not listed
                ' here is passed on to MyBase.CreateView.
                If parentRow Is Nothing Then
                    Return New APDFBERView(Me)
                ElseIf TypeOf parentRow Is USERAPDXView.USERAPDXRowView Then
                    Return New APDFBERView(DirectCast(parentRow, USERAPDXView.USERAPDXRowView),
                                           parentRelation)
                ElseIf TypeOf parentRow Is USERAPDXView.USERAPDXTable.USERAPDXRow Then
                    Return New APDFBERView(DirectCast(parentRow, USERAPDXView.USERAPDXTable.USERAPDXRow),
                                           parentRelation)
                ElseIf TypeOf parentRow Is APDFBERView.APDFBERRowView Then
                    Return New APDFBERView(DirectCast(parentRow, APDFBERView.APDFBERRowView),
                                           parentRelation)
                ElseIf TypeOf parentRow Is APDFBERView.APDFBERTable.APDFBERRow Then
                    Return New APDFBERView(DirectCast(parentRow, APDFBERView.APDFBERTable.APDFBERRow),
                                           parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New APDFBERRow(Me))
            End Function


            ''' <summary>
            ''' Reports the raw row class the table creates, not the row-view class that APDFBERView
            ''' reports.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type

                Get
                    Return GetType(APDFBERRow)
                End Get

            End Property


            Public Class APDFBERRow
               Inherits BaseTypes.PS.USERAPDX.APDFBERView.APDFBERTable.APDFBERRow

                Public Sub New(ByVal table As APDFBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        Public Class APDFBERRowView
           Inherits BaseTypes.PS.USERAPDX.APDFBERView.APDFBERRowView

            Public Sub New(ByVal container As APDFBERView, ByVal innerRow As APDFBERView.APDFBERTable.APDFBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
