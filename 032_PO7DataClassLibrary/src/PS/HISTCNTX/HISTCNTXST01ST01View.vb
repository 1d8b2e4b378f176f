' Specializes the HISTCNTXST01ST01 level, a child of HISTCNTXST01, so the model creates this
' library's GUI-ready view, table and row types. The table creates rows via NewRow and views via
' CreateView, based on the runtime type of the parent row. In CreateChildTables it creates one
' child table, AUTOCOMMENTLFLDTable. The view wraps every inner row in a HISTCNTXST01ST01RowView,
' and parents may be rows or row views of HISTCNTXST01 or of this same level.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.HISTCNTX


    Public Class HISTCNTXST01ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01ST01View

        ''' <summary>
        ''' Parentless view over the whole table; CreateView returns this form when the parent row
        ''' is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As HISTCNTXST01ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in static type and pass row and relation
        ''' unchanged to the base view.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXST01View.HISTCNTXST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXST01ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXST01ST01Table.HISTCNTXST01ST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The inner row must be a HISTCNTXST01ST01Row; DirectCast throws InvalidCastException for
        ''' any other type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New HISTCNTXST01ST01RowView(Me, DirectCast(innerRow, HISTCNTXST01ST01Table.HISTCNTXST01ST01Row))
        End Function

        ''' <summary>
        ''' Matches the row view type that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(HISTCNTXST01ST01RowView)
            End Get
        End Property

        Public Class HISTCNTXST01ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01ST01View.HISTCNTXST01ST01Table

            ''' <summary>
            ''' Parameterless form, so Clone can build a copy without a parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As HISTCNTXST01View.HISTCNTXST01Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' A fresh empty table goes to InitClone, and whatever InitClone returns is the clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HISTCNTXST01ST01Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' The child table is built from the base library's type, not a GUI subclass. The
                ' Me argument is what ties it to this table.
                Dim autocommentlfldTable As New PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01ST01View.AUTOCOMMENTLFLDTable(Me)
            End Sub

            ''' <summary>
            ''' Type tests run top to bottom and the first match decides. For instance, a
            ''' HISTCNTXST01Row parent fails the Nothing and HISTCNTXST01RowView tests, then yields
            ''' a view built from that row and parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New HISTCNTXST01ST01View(Me)
                End If
                If TypeOf parentRow Is HISTCNTXST01View.HISTCNTXST01RowView Then
                    Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01View.HISTCNTXST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row Then
                    Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01View.HISTCNTXST01Table.HISTCNTXST01Row), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXST01ST01RowView Then
                    Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01ST01RowView), parentRelation)
                End If
                If TypeOf parentRow Is HISTCNTXST01ST01Table.HISTCNTXST01ST01Row Then
                    Return New HISTCNTXST01ST01View(CType(parentRow, HISTCNTXST01ST01Table.HISTCNTXST01ST01Row), parentRelation)
                End If
                ' Parents of any other type fall back to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is bound to this table and passed through InitRow before it is
                ' returned.
                Return InitRow(New HISTCNTXST01ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTCNTXST01ST01Row)
                End Get
            End Property

            Public Class HISTCNTXST01ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01ST01View.HISTCNTXST01ST01Table.HISTCNTXST01ST01Row

                Public Sub New(ByVal table As HISTCNTXST01ST01Table)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class HISTCNTXST01ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXST01ST01View.HISTCNTXST01ST01RowView

            Public Sub New(ByVal container As HISTCNTXST01ST01View, ByVal innerRow As HISTCNTXST01ST01Table.HISTCNTXST01ST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
