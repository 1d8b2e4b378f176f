#Region "Imports"

Imports ObroFen
Imports ObroFen.ModelDBDefinitions
Imports ObroFen.Data



#End Region

Namespace PO.TODO

#Region "TODOST05ST01View Definition"
Public Class TODOST05ST01View
    Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05ST01View

#Region "Constructors"


    ''' <summary>
    ''' Builds a view over a whole table with no parent row; CreateView uses it when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(mt As TODOST05ST01Table)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05Table.TODOST05Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The parent may also come from this same entity, as a row view here or as a table row in the
    ''' next overload.
    ''' </summary>
    Public Sub New(parentRow As TODOST05ST01RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As TODOST05ST01Table.TODOST05ST01Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "Properties "

    Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            ' True whatever the base class would report.
            Return True
        End Get
    End Property


#End Region

#Region "Methods"

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        Return New TODOST05ST01RowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must agree with the row view class NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(TODOST05ST01RowView)
        End Get
    End Property

#End Region

#Region "TODOST05ST01Table Definition"

    Public Class TODOST05ST01Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05ST01View.TODOST05ST01Table

#Region "Constructors"

        ''' <summary>
        ''' Reached only through Clone in this file, giving a copy without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(parentTable As PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05Table)
            MyBase.New(parentTable)
        End Sub

#End Region

#Region "Methods"
        Public Overloads Overrides Function Clone() As ModelTable

            ' The empty table comes from the protected constructor, so the copy keeps this derived
            ' class; InitClone's result is returned as is.
            Return InitClone(New TODOST05ST01Table)

        End Function

        ''' <summary>
        ''' PERSFNCTTable is made with this table as parent. It is the base-type class, so no
        ''' derived view overrides apply to it.
        ''' </summary>
        Protected Overloads Overrides Sub CreateChildTables()

            Dim NewPersfnct As New PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05ST01View.PERSFNCTTable(Me)

        End Sub

        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView

            If parentRow Is Nothing Then

                ' With no parent row, parentRelation is not used.
                Return New TODOST05ST01View(Me)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05RowView Then

                Return New TODOST05ST01View(CType(parentRow, PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05RowView), parentRelation)

            ElseIf TypeOf parentRow Is PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05Table.TODOST05Row Then

                Return New TODOST05ST01View(CType(parentRow, PO7DataClassLibrary.PO.TODO.TODOST05View.TODOST05Table.TODOST05Row), parentRelation)

            ElseIf TypeOf parentRow Is TODOST05ST01RowView Then

                Return New TODOST05ST01View(CType(parentRow, TODOST05ST01RowView), parentRelation)

            ElseIf TypeOf parentRow Is TODOST05ST01Table.TODOST05ST01Row Then

                Return New TODOST05ST01View(CType(parentRow, TODOST05ST01Table.TODOST05ST01Row), parentRelation)

            Else

                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function


        Public Overrides Function NewRow() As ModelRowBase

            ' The new row is tied to this table and passed through InitRow before being returned.
            Return InitRow(New TODOST05ST01Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must agree with the row class NewRow creates.
                Return GetType(TODOST05ST01Row)
            End Get
        End Property

#End Region

#Region "TODOST05ST01Row Definition"

        ''' <summary>
        ''' Adds only a constructor; all row behaviour comes from the base-type row class.
        ''' </summary>
        Public Class TODOST05ST01Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row

#Region "Constructors"

            Public Sub New(table As TODOST05ST01Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

#End Region

#Region "TODOST05ST01Row Definition"

    Public Class TODOST05ST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.TODO.TODOST05ST01View.TODOST05ST01RowView

#Region "Constructors"

        Public Sub New(container As TODOST05ST01View, ByVal innerRow As PO7DataClassLibrary.PO.TODO.TODOST05ST01View.TODOST05ST01Table.TODOST05ST01Row)
            MyBase.New(container, innerRow)
        End Sub

#End Region

    End Class

#End Region

End Class
#End Region

End Namespace
