Imports ObroFen
Imports ObroFen.Data.ComponentModel
Imports ObroFen.Data.Specialized

Namespace P6.AKTE

''' <summary>
''' View over the AKTEST09 rows of one AKTE row. It adds ShowInC21 to each row view.
''' </summary>
Public Class AKTEST09View


    Inherits BaseTypes.P6.AKTE.AKTEST09View


#Region "Constructors for table"
    ''' <summary>
    ''' Unbound view over the whole table. CreateView uses it when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST09View.AKTEST09Table)
        MyBase.New(mt)
    End Sub
#End Region

#Region "Constructors for child relation based on table/row"
    ''' <summary>
    ''' Child view under an AKTE parent. The RowView and plain Row overloads let CreateView pass
    ''' either form.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region


#Region "Constructors for self relation based on rowView"
    ''' <summary>
    ''' Self relation: an AKTEST09 row can be parent of other AKTEST09 rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09RowView, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEST09View.AKTEST09Table.AKTEST09Row, ByVal relation As Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region


    ' ** GUICompatible must be set to True for View which provides Items to GUIs
    ' Default Value is False.
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#Region "Implementing ModelView interface methods"
    ' ** Implementing ModelView interface methods. 
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' DirectCast throws InvalidCastException unless innerRow is an AKTEST09Row.
        Return New AKTEST09View.AKTEST09RowView(Me, DirectCast(innerRow, AKTEST09View.AKTEST09Table.AKTEST09Row))
    End Function


    ''' <summary>
    ''' Kept in step with the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' show row type for which this rowView is designed			
            Return GetType(AKTEST09View.AKTEST09RowView)
        End Get
    End Property
#End Region

#Region "TableView Definitions"

    '* TableView Definitions
    Public Class AKTEST09Table
        Inherits BaseTypes.P6.AKTE.AKTEST09View.AKTEST09Table


        ''' <summary>
        ''' Parentless constructor used only by Clone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub


        Public Overrides Function Clone() As Data.ModelTable
            Return Me.InitClone(New AKTEST09View.AKTEST09Table)
        End Function
        Protected Overrides Sub CreateChildTables()
            ' **************************************************************************
            ' ** Tabellen untergeordneter Views (Verwendung in Detailansichten)
            ' ** hier in richtiger Reihenfolge anordnen! (relevant für Card-Liste der
            ' ** Detailansicht der obersten ModelView)
            ' **************************************************************************

            Dim mt As AKTEST09ST01View.AKTEST09ST01Table
            ' The own detail table ST01 is created first, followed by the address, function and
            ' POSTART lookups. Moving a line moves its card in the detail list.
            mt = New AKTEST09ST01View.AKTEST09ST01Table(Me)

            Dim mt2 As BaseTypes.P6.AKTE.AKTEST09View.ADRSTable
            mt2 = New BaseTypes.P6.AKTE.AKTEST09View.ADRSTable(Me)

            Dim mt3 As BaseTypes.P6.AKTE.AKTEST09View.ADRSAPTable
            mt3 = New BaseTypes.P6.AKTE.AKTEST09View.ADRSAPTable(Me)

            Dim mt4 As BaseTypes.P6.AKTE.AKTEST09View.FUNKTIONTable
            mt4 = New BaseTypes.P6.AKTE.AKTEST09View.FUNKTIONTable(Me)

            Dim mt5 As BaseTypes.P6.AKTE.AKTEST09View.POSTART1Table
            mt5 = New BaseTypes.P6.AKTE.AKTEST09View.POSTART1Table(Me)

            Dim mt6 As BaseTypes.P6.AKTE.AKTEST09View.POSTART2Table
            mt6 = New BaseTypes.P6.AKTE.AKTEST09View.POSTART2Table(Me)
        End Sub


        ''' <summary>
        ''' A Nothing parent gives the unbound view. AKTE rows select the child relation and
        ''' AKTEST09 rows select the self relation. Anything else goes to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
            If parentRow Is Nothing Then
                '* create Lookup- or CodeLookup-View for this table
                Return New AKTEST09View(Me)
            ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                Return New AKTEST09View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST09View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09RowView Then
                Return New AKTEST09View(DirectCast(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row Then
                Return New AKTEST09View(DirectCast(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function



#Region "Create new Row"

        ''' <summary>
        ''' Each new row is passed through InitRow before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As Data.ModelRowBase
            Return Me.InitRow(New AKTEST09View.AKTEST09Table.AKTEST09Row(Me))
        End Function


        'Return Type of Rows in this table
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST09View.AKTEST09Table.AKTEST09Row)
            End Get
        End Property

#End Region

#Region "Define tablespecific Row"
        ' Specific Row for this table. 
        ' Use this row to add code to this row. (ie Calclations,Manipulations, Validations)
        Public Class AKTEST09Row
            Inherits BaseTypes.P6.AKTE.AKTEST09View.AKTEST09Table.AKTEST09Row


            '* Befüllen der parent Table mit Datenzeilen (neu-wenn benötigt)
            Public Sub New(ByVal table As AKTEST09View.AKTEST09Table)
                ' The owning table is passed in by NewRow.
                MyBase.New(table)
            End Sub

            '* falls keine Calculations gewünscht sind, kann der ganze Bereich gelöscht werden


            '* falls keine Manipulations gewünscht sind, kann der ganze Bereich gelöscht werden


            '* falls keine Validations gewünscht sind, kann der ganze Bereich gelöscht werden

        End Class

#End Region

    End Class
#End Region

#Region "Define Row-Properties shown by rowView"

    Public Class AKTEST09RowView
        Inherits BaseTypes.P6.AKTE.AKTEST09View.AKTEST09RowView


        ''' <summary>
        ''' container is the view holding this row. NewRow passes Me.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST09View, ByVal innerRow As AKTEST09View.AKTEST09Table.AKTEST09Row)
            MyBase.New(container, innerRow)
        End Sub

        '* additional rowview fields and functions may be defined here
        '* -------------------------------------------------------------------

        ''' <summary>
        ''' If True, the Details should be shown in Kammer21 
        ''' </summary>
        Public ReadOnly Property ShowInC21 As Boolean
            Get
                ' True only for a share strictly above zero. A share of 25 shows the details,
                ' while 0 or -5 do not. Bindings only see changes because OnPropertyChanged raises
                ' ShowInC21 whenever AKTEST09_RGANTEIL changes.
                If AKTEST09_RGANTEIL > 0 Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property


        '* -------------------------------------------------------------------
        '* nachfolgende Überschreibungen ggf. ergänzen um aktiv zu schalten
        '* nicht benötigte Überschreibungen können entfernt werden, um Code schlank zu halten

        Protected Overrides Sub OnPropertyChanged(ByVal e As PropertyChangedEventArgs)
            ' ** Perform additional Tasks
            If e.PropertyName.Equals("AKTEST09_RGANTEIL") Then
                ' notify OnPropertyChangedEvent to inform dependent Properties to notify that they changed their values (otherwise Binding will not work)

                MyBase.OnPropertyChanged("ShowInC21")
            End If

            ' The property name test is an exact, case-sensitive string match, so renaming
            ' AKTEST09_RGANTEIL needs that string changed too. PropertyName must not be Nothing,
            ' because Equals is called on it. The base call passes on every change, including
            ' AKTEST09_RGANTEIL itself, after the ShowInC21 notice.
            MyBase.OnPropertyChanged(e)
        End Sub

    End Class
#End Region

End Class
End Namespace
