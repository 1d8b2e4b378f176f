#Region " Imports "

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Constants
Imports ObroFen.Data.Relevance

Imports PO7DataClassLibrary.BaseTypeBase

Imports PO7DataClassLibrary.Language.Constants

#End Region

Namespace P6.LKOS


    ''' <summary>
    ''' Represents a LKOSST01View in a GUI compatible way.
    ''' </summary>
    Public Class LKOSST01View : Inherits BaseTypes.P6.LKOS.LKOSST01View

#Region " Constructors "

        Public Sub New(mt As LKOSST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As LKOSView.LKOSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LKOSView.LKOSTable.LKOSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LKOSST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LKOSST01Table.LKOSST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Indicates the ability to use GUI bound GUI functionality.
        ''' </summary>
        ''' <value>True.</value>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean

            Get
                Return True
            End Get
        End Property

#Region " Helper Methods "

#Region " Row Creation "

        'Defines the usage of this ModelRowView inside a ModelDataCollection. 
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New LKOSST01RowView(Me, DirectCast(innerRow, LKOSST01Table.LKOSST01Row))
        End Function

        'Defines the usage of this ModelRowView inside a ModelDataCollection. 
        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                Return GetType(LKOSST01RowView)
            End Get
        End Property

#End Region

#End Region


#Region " LKOSST01Table "

        ''' <summary>
        ''' This class represents the (modified) table LKOSST01 which takes part of the current view. See class documentation of LKOSST01View.
        ''' It's neccessary that every table of a GUI Bound GUI view has an unique & owned model class (This class). 
        ''' This is because the IDB/LKS File structure allows to create more than one ModelRelation between two tables.
        ''' In this case the first generated above table is always the parent. Because the table is the parent then it's not possible
        ''' to create a view composition of tables without creating at least an extra own class for every table. 
        ''' </summary>
        ''' <remarks>Never create an instance of this class!</remarks>
        Public Class LKOSST01Table : Inherits BaseTypes.P6.LKOS.LKOSST01View.LKOSST01Table

#Region " Constructors "

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As LKOSView.LKOSTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region " Clone "

            ''' <summary>
            ''' Creates a copy of this table.
            ''' </summary>
            ''' <returns>A ModelTable instance that represents a copy of this table.</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New LKOSST01Table())

            End Function

#End Region

#Region " Helper Methods "

            ''' <summary>
            ''' Registers the table instances of the related tables to this tabel.
            ''' </summary>
            ''' <remarks>
            ''' The required tables will be lazy evaluated at runtime. 
            ''' </remarks>
            Protected Overrides Sub CreateChildTables()

                Dim _table As ObroFen.Data.ModelTable

                '-- Forward Related Tables -----------------------------------------------------------------------------------------

                _table = New LKOSST01ST01View.LKOSST01ST01Table(Me)

                _table = New BaseTypes.P6.LKOS.LKOSST01View.BEARBEITERTable(Me)

                _table = New BaseTypes.P6.LKOS.LKOSST01View.BEARBEITERGRUPPETable(Me)

            End Sub

#Region " View Creation "

            'Defines which view will be used to create views prom this model.
            '
            'Note: This is the reason why a tracked relations to the correspending detail view tables is not possible
            'at model design time: 
            '
            '- The model parent row (single model row) doesn't know the type of a view
            '- A view has a composition of tables of the corresponding detail views
            '- When a detail view will be added to a parent view then a nested view composition will be created
            '- When creating a nested view composition all views of all levels have to also somehow track all relations 
            '  between all model tables at all levels which they are based related on.
            '- This is neccessary because a view have to "know" which data changes have to be applied on
            '  which underlying relation and their corresponding tables.
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                'Is this the top table which has no parent? 
                If parentRow Is Nothing Then
                    Return New LKOSST01View(Me)
                End If

                '*************************************************************************

                If TypeOf parentRow Is LKOSView.LKOSRowView Then
                    Return New LKOSST01View(DirectCast(parentRow, LKOSView.LKOSRowView), parentRelation)
                End If

                If TypeOf parentRow Is LKOSView.LKOSTable.LKOSRow Then
                    Return New LKOSST01View(DirectCast(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
                End If

                If TypeOf parentRow Is LKOSST01RowView Then
                    Return New LKOSST01View(DirectCast(parentRow, LKOSST01RowView), parentRelation)
                End If

                If TypeOf parentRow Is LKOSST01Row Then
                    Return New LKOSST01View(DirectCast(parentRow, LKOSST01Row), parentRelation)
                End If

                'We don't know the parent row's view.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New LKOSST01Row(Me))

            End Function

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Public Overrides ReadOnly Property RowType() As Global.System.Type
                Get
                    Return GetType(LKOSST01Row)
                End Get
            End Property

#End Region

#End Region

#Region " LKOSST01Row "

            ''' <summary>
            ''' Represents a row in this table.
            ''' </summary>
            Public Class LKOSST01Row : Inherits BaseTypes.P6.LKOS.LKOSST01View.LKOSST01Table.LKOSST01Row

#Region " Constructores "

                Public Sub New(table As LKOSST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

#Region " Objekt Model Implementation "

#Region " LKOSST01RowView "

        ''' <summary>
        ''' Represents a row view which belongs to this view class LKOSST01View.
        ''' </summary>
        Public Class LKOSST01RowView : Inherits BaseTypes.P6.LKOS.LKOSST01View.LKOSST01RowView

            'Holds the derived value.
            Private _gesamtbetrag As Decimal

            'Holds the derived value.
            Private _currentGesamtZeit As Decimal

            'Holds the derived value.
            Private _update As Boolean = False


#Region " Constructors "

            Public Sub New(container As LKOSST01View, innerRow As LKOSST01View.LKOSST01Table.LKOSST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

#Region " Helper Methods"

            ''' <summary>
            ''' Returns the value which is the result of LKOSST01_ABR_ZEIT * LKOSST01_STUNDENSATZ.
            ''' </summary>
            Public ReadOnly Property GESAMTBETRAG As Decimal

                Get

                    'Calculate this value.
                    If LKOSST01_ABR_ZEIT <> Decimal.MinValue AndAlso _
                        LKOSST01_STUNDENSATZ <> Decimal.MinValue Then

                        'Wenn gültiger Wert von LKOSST01_ABR_ZEIT, dann gesamtbetrag = LKOSST01_ABR_ZEIT * LKOSST01_STUNDENSATZ, sonst gesamtbetrag = 0
                        _gesamtbetrag = If(LKOSST01_ABR_ZEIT <> 0, LKOSST01_ABR_ZEIT * LKOSST01_STUNDENSATZ, 0D)

                    End If

                    ' When either input is Decimal.MinValue the field is not recomputed. The last
                    ' computed amount is then returned, or 0 if none was computed yet. Example:
                    ' ABR_ZEIT 2.5 with STUNDENSATZ 80 gives 200, and ABR_ZEIT 0 gives 0 whatever
                    ' the rate.
                    Return _gesamtbetrag

                End Get

            End Property

            ''' <summary>
            ''' Sums DAUER over the LKOSST01_LKOSST01ST01 detail rows, so 0.5 and 1.25 give 1.75.
            ''' The total is cached for UpdateGesZeit. Every read with the detail view present also
            ''' refreshes LKOS_ISTZEIT on the parent row.
            ''' </summary>
            Public ReadOnly Property GESAMTZEIT As Decimal
                Get
                    Dim DetailView = Me.DetailViews("LKOSST01_LKOSST01ST01")

                    If Not DetailView Is Nothing Then
                        Dim total As Decimal
                        For Each row As LKOSST01ST01View.LKOSST01ST01RowView In DetailView.Rows
                            total = total + row.DAUER
                        Next
                        _currentGesamtZeit = total

                        ' UpdateIstZeit reads GESAMTZEIT of every sibling, this row included.
                        ' While the flag is set, the nested read of this row returns its total
                        ' without calling the parent again, which would otherwise recurse without
                        ' end. The flag is per row, so other rows still refresh the parent once
                        ' each.
                        If Not _update Then
                            _update = True
                            ' Requires the parent row view to be an LKOSView.LKOSRowView. Any
                            ' other type throws InvalidCastException, and a missing parent row
                            ' throws NullReferenceException.
                            DirectCast(Me.ParentRowView, LKOSView.LKOSRowView).UpdateIstZeit()
                            _update = False
                        End If
                        Return total

                    Else
                        ' No detail view gives 0 and leaves both the cached total and the parent
                        ' untouched.
                        Return 0
                    End If

                End Get
            End Property

#End Region

#Region " Event Callbacks "

            ''' <summary>
            ''' Updates the derived properties and notifies any change of the derived values.
            ''' </summary>
            ''' <param name="e">The PropertyChangedEventArgs.</param>
            Protected Overrides Sub OnPropertyChanged(e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)

                ' Base handling runs first; the derived notifications below follow it.
                MyBase.OnPropertyChanged(e)

                Dim tmp As LKOSST01View = DirectCast(Me.View, LKOSST01View)

                ' A change to the time or the rate raises GESAMTBETRAG with the cached amount as
                ' the old value. Arguments are evaluated left to right, so the old value is read
                ' before the getter recomputes it. The parent amount is then summed again.
                If tmp._LKOSST01_ABR_ZEITColumn Is e.Column OrElse tmp._LKOSST01_STUNDENSATZColumn Is e.Column Then

                    'Always notify changes made on base properties to their derived representation.
                    MyBase.OnPropertyChanged("GESAMTBETRAG", _gesamtbetrag, GESAMTBETRAG)
                    ' Requires the parent row view to be an LKOSView.LKOSRowView, as in
                    ' GESAMTZEIT.
                    DirectCast(Me.ParentRowView, LKOSView.LKOSRowView).UpdateKosten()

                ElseIf tmp._LKOSST01_IS_ABRECHENBARColumn Is e.Column Then

                    ' Only a change to False from an existing value clears the billable time. An
                    ' assignment with no old value leaves the time as it is.
                    If e.NewValue = False AndAlso e.OldValue IsNot Nothing Then
                        LKOSST01_ABR_ZEIT = 0
                    End If

                End If
                tmp = Nothing

            End Sub

            ''' <summary>
            ''' Raises GESAMTZEIT with the cached total as the old value. The getter runs after that
            ''' argument is read, recomputes the total and also refreshes LKOS_ISTZEIT on the
            ''' parent. Before the first read of GESAMTZEIT the old value is 0.
            ''' </summary>
            Public Sub UpdateGesZeit()
                MyBase.OnPropertyChanged("GESAMTZEIT", _currentGesamtZeit, GESAMTZEIT)

            End Sub

#End Region

        End Class

#End Region


#End Region


    End Class

End Namespace
