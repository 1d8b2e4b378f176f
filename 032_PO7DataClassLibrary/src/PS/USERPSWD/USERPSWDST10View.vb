' Concrete view, table and row classes for the ST10 child data under USERPSWD, wired like the
' sibling views: the table makes rows and picks a view by parent row type, and the view wraps
' table rows in row views. The row view adds logic around the USERPSWDST10_VARVALUE column. Two
' colour properties read and write that column as a "foreground, background" text pair. A
' PARAMETER setter clears the column on edited rows, and defaults are pushed through change
' notifications when the VARID column takes certain values.
Namespace PS.USERPSWD
Public Class USERPSWDST10View : Inherits BaseTypes.PS.USERPSWD.USERPSWDST10View
    Public Sub New(ByVal mt As USERPSWDST10View.USERPSWDST10Table)
        MyBase.New(mt)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Parent constructors for a USERPSWD or ST10 parent, as row view or raw row; CreateView
    ''' selects one by type.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST10View.USERPSWDST10RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' DirectCast fails with InvalidCastException if the inner row is not a USERPSWDST10Row.
        Return New USERPSWDST10RowView(Me, DirectCast(innerRow, USERPSWDST10Table.USERPSWDST10Row))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(USERPSWDST10RowView)
        End Get
    End Property

    Public Class USERPSWDST10Table : Inherits BaseTypes.PS.USERPSWD.USERPSWDST10View.USERPSWDST10Table
        ''' <summary>
        ''' Only Clone uses this blank constructor, passing the instance to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERPSWDST10Table())
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' First matching type wins; Nothing gives a view over the whole table, and unknown
            ' parent types go to the base implementation.
            If parentRow Is Nothing Then Return New USERPSWDST10View(Me)
            If TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then Return New USERPSWDST10View(DirectCast(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
            If TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then Return New USERPSWDST10View(DirectCast(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
            If TypeOf parentRow Is USERPSWDST10View.USERPSWDST10RowView Then Return New USERPSWDST10View(DirectCast(parentRow, USERPSWDST10View.USERPSWDST10RowView), parentRelation)
            If TypeOf parentRow Is USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row Then Return New USERPSWDST10View(DirectCast(parentRow, USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New USERPSWDST10Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(USERPSWDST10Row)
            End Get
        End Property

        Public Class USERPSWDST10Row : Inherits BaseTypes.PS.USERPSWD.USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row
            Public Sub New(ByVal table As USERPSWDST10Table)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class USERPSWDST10RowView : Inherits BaseTypes.PS.USERPSWD.USERPSWDST10View.USERPSWDST10RowView
        ''' <summary>
        ''' Held as Object, so before any assignment the getter's CType(Nothing, Boolean) yields
        ''' False.
        ''' </summary>
        Private _initProcess As Object
        ''' <summary>
        ''' While True, setting PARAMETER leaves USERPSWDST10_VARVALUE untouched.
        ''' </summary>
        Public Property InitProcess() As Boolean
            Get
                Return CType(_initProcess, Boolean)
            End Get
            Set(ByVal Value As Boolean)
                _initProcess = Value
            End Set
        End Property

        Private _parameter As Object
        Public Property PARAMETER() As Object
            Get
                Return _parameter
            End Get
            Set(ByVal value As Object)
                ' The value is stored first; the clearing below runs on every set, even an
                ' unchanged one, but only outside InitProcess and only for rows in the Added or
                ' Modified state, so rows in other states keep their text.
                _parameter = value

                If InitProcess = False Then
                    If RowState = DataRowState.Added OrElse RowState = DataRowState.Modified Then
                        USERPSWDST10_VARVALUE = ""
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' -1 means not yet read: the getter parses the column only while the field still holds -1,
        ''' so after a read or a set the cached number is returned even if the column text later
        ''' changes.
        ''' </summary>
        Private _foregroundColor As Integer = -1
        Public Property FOREGROUNDCOLOR As Integer
            Get
                If _foregroundColor = -1 Then
                    ' Example: "3, 7" splits at the comma and the trimmed first part "3" converts
                    ' to 3; text without a comma such as "4" converts whole to 4; an empty column
                    ' leaves -1.
                    If Not String.IsNullOrEmpty(USERPSWDST10_VARVALUE) Then
                        If USERPSWDST10_VARVALUE.Contains(",") Then
                            _foregroundColor = USERPSWDST10_VARVALUE.Split(CChar(","))(0).Trim
                        Else
                            _foregroundColor = USERPSWDST10_VARVALUE
                        End If
                    End If
                End If

                Return _foregroundColor
            End Get
            Set(value As Integer)
                ' The old text is captured before the column is rewritten so the notification
                ' below carries both values.
                Dim oldValue = USERPSWDST10_VARVALUE
                _foregroundColor = value

                ' The second half is kept only when the text contains comma-space: "3, 7" set to 5
                ' gives "5, 7", while an empty column or "3,7" gives "5, -1".
                If String.IsNullOrEmpty(USERPSWDST10_VARVALUE) = False AndAlso USERPSWDST10_VARVALUE.Contains(", ") Then
                    USERPSWDST10_VARVALUE = value.ToString & ", " & USERPSWDST10_VARVALUE.Split(CChar(","))(1).Trim
                Else
                    USERPSWDST10_VARVALUE = value.ToString & ", " & -1
                End If

                OnPropertyChanged("USERPSWDST10_VARVALUE", oldValue, USERPSWDST10_VARVALUE)
            End Set
        End Property

        Private _backgroundColor As Integer = -1
        Public Property BACKGROUNDCOLOR As Integer
            Get
                ' Same caching rule as the foreground: the column is parsed only while the field
                ' holds -1.
                If _backgroundColor = -1 Then
                    If Not String.IsNullOrEmpty(USERPSWDST10_VARVALUE) Then
                        If USERPSWDST10_VARVALUE.Contains(",") Then
                            ' Takes the part after the first comma, so "3, 7" gives 7; text with
                            ' no comma is read whole, giving foreground and background the same
                            ' number.
                            _backgroundColor = USERPSWDST10_VARVALUE.Split(CChar(","))(1).Trim
                        Else
                            _backgroundColor = USERPSWDST10_VARVALUE
                        End If
                    End If
                End If

                Return _backgroundColor
            End Get
            Set(value As Integer)
                Dim oldValue = USERPSWDST10_VARVALUE
                _backgroundColor = value

                If String.IsNullOrEmpty(USERPSWDST10_VARVALUE) = False AndAlso USERPSWDST10_VARVALUE.Contains(", ") Then
                    ' Mirrors the foreground setter: "3, 7" set to 9 gives "3, 9", and text
                    ' without comma-space gives "-1, 9".
                    USERPSWDST10_VARVALUE = USERPSWDST10_VARVALUE.Split(CChar(","))(0).Trim & ", " & value.ToString
                Else
                    USERPSWDST10_VARVALUE = -1 & ", " & value.ToString
                End If

                OnPropertyChanged("USERPSWDST10_VARVALUE", oldValue, USERPSWDST10_VARVALUE)
            End Set
        End Property

        Protected Overrides Sub OnPropertyChanged(e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            ' Acts only when the changed column is VARID, the new id is not Nothing and the row's
            ' VARVALUE is not Nothing.
            If e.NewValue IsNot Nothing AndAlso e.Column Is DirectCast(View, USERPSWDST10View)._USERPSWDST10_VARIDColumn AndAlso USERPSWDST10_VARVALUE IsNot Nothing Then
                If RowState = DataRowState.Added OrElse RowState = DataRowState.Modified Then
                    ' Equals on the boxed new value matches only the exact text "Normal.dot".
                    If e.NewValue.Equals("Normal.dot") Then
                        ' The default is reported through the named overload with the current text
                        ' as old value; this line does not assign the column itself.
                        OnPropertyChanged("USERPSWDST10_VARVALUE", USERPSWDST10_VARVALUE, "%appdata%\Microsoft\Templates\Normal.dotm")

                    ElseIf {"EndWarning", "WorkflowViewShowSmart", "HideT15", "ShowDeveloperOptions", "HideDirectEdit", "DirectOpenReadOnly", "DueDatesExpanded"}.Contains(e.NewValue) Then
                        ' Ids in the list above get "False" as their default, under the same state
                        ' and Nothing checks as the template case.
                        OnPropertyChanged("USERPSWDST10_VARVALUE", USERPSWDST10_VARVALUE, "False")
                    End If
                End If
            End If

            ' The base handler always runs afterwards, whether or not a default was reported.
            MyBase.OnPropertyChanged(e)
        End Sub

        Public Sub New(ByVal container As USERPSWDST10View, ByVal innerRow As PS.USERPSWD.USERPSWDST10View.USERPSWDST10Table.USERPSWDST10Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class
End Class
End Namespace
