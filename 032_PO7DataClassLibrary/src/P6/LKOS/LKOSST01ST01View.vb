' Specializes the generated LKOSST01ST01 view, table, row and row-view base types so that the
' table and the view create this file's subclasses. CreateView picks a view constructor from the
' runtime type of the parent row, which may belong to LKOSST01 or to this same table. The row view
' derives NURDATUM and DAUER from the start and end time columns. Whenever one of those columns
' changes, it raises notifications for both and calls UpdateGesZeit on the parent LKOSST01 row
' view.
Imports System.ComponentModel

Imports PO7DataAccessLayer.DAL
Imports PO7DataAccessLayer.Protokoll
Imports PO7DataAccessLayer.DAO
Imports PO7DataAccessLayer.BaseTypes

Imports ObroFen.Data
Imports ObroFen.Data.SQL
Imports ObroFen.Data.Specialized
Imports ObroFen.DataAccessLayer
Imports ObroFen.DataAccessLayer.DAO.Relations
Imports ObroFen.Definitions
Imports ObroFen.Logging

Namespace P6.LKOS


Public Class LKOSST01ST01View
    Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST01ST01View

#Region "Konstruktoren"

    ''' <summary>
    ''' View over the whole table without a parent row; CreateView uses it when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As LKOSST01ST01Table)
        MyBase.new(mt)
    End Sub

    ''' <summary>
    ''' This and the next three constructors accept an LKOSST01 row view or row, or a row view or
    ''' row of this same type; the relation is passed to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSST01View.LKOSST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSST01View.LKOSST01Table.LKOSST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSST01ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSST01ST01Table.LKOSST01ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

#End Region

#Region "Properties"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Wraps each inner row so that NURDATUM, DAUER and the change handling exist. innerRow must be
    ''' an LKOSST01ST01Row, since the implicit narrowing conversion to the constructor parameter
    ''' fails at run time for any other row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LKOSST01ST01RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(LKOSST01ST01RowView)
        End Get
    End Property

#End Region

#Region "Nested types"

    Public Class LKOSST01ST01Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST01ST01View.LKOSST01ST01Table

#Region "Konstruktoren"

        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As LKOSST01View.LKOSST01Table)
            MyBase.new(parentTable)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New LKOSST01ST01Table())

        End Function

        ''' <summary>
        ''' Nothing gives an unparented view. Otherwise the first matching TypeOf test picks the
        ''' constructor, and any unrecognized parent type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then
                Return New LKOSST01ST01View(Me)
            ElseIf TypeOf (parentRow) Is LKOSST01View.LKOSST01RowView Then
                Return New LKOSST01ST01View(CType(parentRow, LKOSST01View.LKOSST01RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSST01View.LKOSST01Table.LKOSST01Row Then
                Return New LKOSST01ST01View(CType(parentRow, LKOSST01View.LKOSST01Table.LKOSST01Row), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSST01ST01RowView Then
                Return New LKOSST01ST01View(CType(parentRow, LKOSST01ST01RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSST01ST01Table.LKOSST01ST01Row Then
                Return New LKOSST01ST01View(CType(parentRow, LKOSST01ST01Table.LKOSST01ST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return MyBase.InitRow(New LKOSST01ST01Table.LKOSST01ST01Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LKOSST01ST01Table.LKOSST01ST01Row)
            End Get
        End Property

#End Region

#Region "Nested types"

        Public Class LKOSST01ST01Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST01ST01View.LKOSST01ST01Table.LKOSST01ST01Row

#Region "Konstruktoren"

            Public Sub New(ByVal table As LKOSST01ST01Table)
                MyBase.new(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

    Public Class LKOSST01ST01RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST01ST01View.LKOSST01ST01RowView

#Region "Konstruktoren"

        Public Sub New(ByVal container As LKOSST01ST01View, ByVal innerRow As LKOSST01ST01Table.LKOSST01ST01Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

#Region "Privatvariable"

        ''' <summary>
        ''' Last value that NURDATUM returned; OnPropertyChanged reports it as the previous value.
        ''' </summary>
        Private _nurDatum As Date

        Private _dauer As Decimal

#End Region

#Region "Properties"

        ''' <summary>
        ''' Reading returns the full start time, time of day included. Writing keeps only the date
        ''' of value and moves both start and end onto that day with hour, minute and second
        ''' unchanged: a start of 08:15:30 and an end of 16:45:00 stay 08:15:30 and 16:45:00 on the
        ''' new day. Milliseconds become zero, because the six-argument DateTime constructor sets
        ''' none.
        ''' </summary>
        Public Property NURDATUM As Date
            Get
                _nurDatum = MyBase.LKOSST01ST01_START_ZEIT
                Return _nurDatum
            End Get
            Set(ByVal value As Date)
                _nurDatum = value
                MyBase.LKOSST01ST01_START_ZEIT = New DateTime(value.Year, value.Month, value.Day, MyBase.LKOSST01ST01_START_ZEIT.Hour, MyBase.LKOSST01ST01_START_ZEIT.Minute, MyBase.LKOSST01ST01_START_ZEIT.Second)
                MyBase.LKOSST01ST01_END_ZEIT = New DateTime(value.Year, value.Month, value.Day, MyBase.LKOSST01ST01_END_ZEIT.Hour, MyBase.LKOSST01ST01_END_ZEIT.Minute, MyBase.LKOSST01ST01_END_ZEIT.Second)

            End Set
        End Property

        ''' <summary>
        ''' Hours from start to end, e.g. 08:00 to 10:30 gives 2.5. Nothing on a Date means its
        ''' default value and Nothing on a Decimal means 0, so a missing time or an end not after
        ''' the start yields 0, never a negative length.
        ''' </summary>
        Public ReadOnly Property DAUER As Decimal
            Get
                If MyBase.LKOSST01ST01_START_ZEIT <> Nothing AndAlso MyBase.LKOSST01ST01_END_ZEIT <> Nothing AndAlso MyBase.LKOSST01ST01_START_ZEIT < MyBase.LKOSST01ST01_END_ZEIT Then
                    _dauer = CDec((MyBase.LKOSST01ST01_END_ZEIT - MyBase.LKOSST01ST01_START_ZEIT).TotalHours)
                Else
                    _dauer = Nothing

                End If
                Return _dauer
            End Get

        End Property

#End Region

#Region "Overrides"

        ''' <summary>
        ''' After the base handling, only changes to the start or end column matter. DAUER and
        ''' NURDATUM are raised with the cached field as the old value and the getter's result as
        ''' the new one, and the getter also refreshes the cache. The parent row view is then called
        ''' through UpdateGesZeit.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)

            MyBase.OnPropertyChanged(e)

            Dim ownerView As LKOSST01ST01View = CType(MyBase.View, LKOSST01ST01View)

            If e.Column Is ownerView._LKOSST01ST01_START_ZEITColumn OrElse e.Column Is ownerView._LKOSST01ST01_END_ZEITColumn Then

                MyBase.OnPropertyChanged(Of Decimal)("DAUER", _dauer, Me.DAUER)
                MyBase.OnPropertyChanged(Of Date)("NURDATUM", _nurDatum, Me.NURDATUM)
                Dim parent As LKOSST01View.LKOSST01RowView
                ' ParentRowView is used as an LKOSST01RowView; if it is Nothing, the next line
                ' throws a NullReferenceException.
                parent = MyBase.ParentRowView
                parent.UpdateGesZeit()

            End If

        End Sub

#End Region

    End Class

#End Region

End Class

End Namespace
