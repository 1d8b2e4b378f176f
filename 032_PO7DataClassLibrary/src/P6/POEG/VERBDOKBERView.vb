' Specializes the generated base types for a POEG child data set whose stored value is shown as
' two edit fields. The table picks a view constructor in CreateView from the parent's type, the
' view wraps table rows in row views, and AddRow then fills the row view's Verzeichnis and Path
' from VERBDOKBER_VALUEDB. Those two properties live on the row view, store plain strings and
' raise property-change notices when set. Nothing in this file joins them back into one value.
Imports ObroFen.Data

Namespace P6.POEG
    Public Class VERBDOKBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.POEG.VERBDOKBERView

        ''' <summary>
        ''' View over the given table with no parent row, used by CreateView for a Nothing parent.
        ''' </summary>
        Public Sub New(ByVal mt As VERBDOKBERView.VERBDOKBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' One overload per parent type that CreateView recognises.
        ''' </summary>
        Public Sub New(ByVal parentRow As POEGView.POEGRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POEGView.POEGTable.POEGRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VERBDOKBERView.VERBDOKBERRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException unless innerRow is a VERBDOKBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New VERBDOKBERView.VERBDOKBERRowView(Me, DirectCast(innerRow, VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow))
        End Function

        ''' <summary>
        ''' Must match the class that NewRow(innerRow) returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VERBDOKBERView.VERBDOKBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' The base AddRow runs first, and then the stored value is split into two display fields.
        ''' A value shorter than three characters fills Verzeichnis only, and a value of Nothing
        ''' gives two empty fields.
        ''' </summary>
        Public Overrides Function AddRow(ByVal row As ModelRowBase) As Integer
            Dim iRet = MyBase.AddRow(row)
            ' The base call runs first; a row that is not a VERBDOKBERRowView then fails this
            ' DirectCast with InvalidCastException.
            Dim vRow = DirectCast(row, VERBDOKBERView.VERBDOKBERRowView)
            Dim sValue As String = If(vRow.VERBDOKBER_VALUEDB, String.Empty)
            ' Trim runs after the cut, so spaces inside the first three characters still count
            ' toward them. Example: "AB /x/y" gives "AB " and then "AB", and a value of exactly
            ' "ABC" gives "ABC".
            vRow.Verzeichnis = If(sValue.Length >= 3, sValue.Substring(0, 3), sValue).Trim
            ' Only characters after the third reach Path. For "AB /x/y" this is "/x/y", and for a
            ' value of three characters or fewer it is an empty string.
            vRow.Path = If(sValue.Length > 3, sValue.Substring(3), String.Empty).Trim
            Return iRet
        End Function

        ''' <summary>
        ''' Child table of the POEG root table; POEGTable.CreateChildTables builds it.
        ''' </summary>
        Public Class VERBDOKBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.POEG.VERBDOKBERView.VERBDOKBERTable

            Protected Sub New()
                MyBase.New()
            End Sub

            Public Sub New(ByVal parentTable As POEGView.POEGTable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' Passing a new instance of this class to InitClone keeps the derived type in the
            ''' copy.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New VERBDOKBERView.VERBDOKBERTable)
            End Function

            ''' <summary>
            ''' Type tests run in the order shown and the first match wins; for example, a POEGRow
            ''' parent reaches the third branch. Unlisted parent types go to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                             ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row the view covers this table only, and parentRelation is not
                ' used.
                If (parentRow Is Nothing) Then
                    Return New VERBDOKBERView(Me)
                ElseIf (TypeOf parentRow Is POEGView.POEGRowView) Then
                    Return New VERBDOKBERView(CType(parentRow, POEGView.POEGRowView), parentRelation)
                ElseIf (TypeOf parentRow Is POEGView.POEGTable.POEGRow) Then
                    Return New VERBDOKBERView(CType(parentRow, POEGView.POEGTable.POEGRow), parentRelation)
                ElseIf (TypeOf parentRow Is VERBDOKBERView.VERBDOKBERRowView) Then
                    Return New VERBDOKBERView(CType(parentRow, VERBDOKBERView.VERBDOKBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow) Then
                    Return New VERBDOKBERView(CType(parentRow, VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a row of the derived class and lets InitRow prepare it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow)
                End Get
            End Property

            Public Class VERBDOKBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.POEG.VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow

                Public Sub New(ByVal table As VERBDOKBERView.VERBDOKBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        Public Class VERBDOKBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.POEG.VERBDOKBERView.VERBDOKBERRowView

            Public Sub New(ByVal container As VERBDOKBERView,
                       ByVal innerRow As VERBDOKBERView.VERBDOKBERTable.VERBDOKBERRow)
                MyBase.New(container, innerRow)
            End Sub

            ''' <summary>
            ''' Writing this field directly skips the change notice that the Verzeichnis setter
            ''' raises.
            ''' </summary>
            Public _Verzeichnis As String = String.Empty
            Public Property Verzeichnis As String
                Get
                    Return _Verzeichnis
                End Get
                Set(value As String)
                    _Verzeichnis = value
                    ' The setter stores the value and raises the notice under the property's name;
                    ' it does not touch VERBDOKBER_VALUEDB.
                    OnPropertyChanged(Of String)(NameOf(Verzeichnis), , value)
                End Set
            End Property
            ''' <summary>
            ''' As with _Verzeichnis, assigning the field directly bypasses the notice raised by the
            ''' Path setter.
            ''' </summary>
            Public _Path As String = String.Empty
            Public Property Path As String
                Get
                    Return _Path
                End Get
                Set(value As String)
                    _Path = value
                    OnPropertyChanged(Of String)(NameOf(Path), , value)
                End Set
            End Property

        End Class
    End Class
End Namespace
