' The main LAND view sits on a LANDTable that is owned by the document. The table creates ten
' child tables, four of them the derived LAND child types defined alongside it. Each row view
' keeps a key/value list filled from the document table whose name is stored in the row's
' LAND_RT_K070 field. That list is rebuilt whenever the field changes and, through the document,
' after loading. CreateView ignores its arguments and always returns a view over the whole table.
Namespace P6.LAND

Public Class LANDView
    Inherits BaseTypes.P6.LAND.LANDView

    ''' <summary>
    ''' Builds a new LANDTable for the document and chains to the table constructor; LANDDocument
    ''' uses this as its main row container.
    ''' </summary>
    Public Sub New(ByVal document As LANDDocument)
        Me.New(New LANDTable(document))
    End Sub
    Public Sub New(ByVal mt As LANDTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As LANDView.LANDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LANDView.LANDTable.LANDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The cast relies on the table's NewRow having created a LANDRow; any other inner row type
    ''' throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LANDView.LANDRowView(Me, CType(innerRow, LANDView.LANDTable.LANDRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow(innerRow) returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LANDView.LANDRowView)
        End Get
    End Property

    Public Class LANDTable
        Inherits BaseTypes.P6.LAND.LANDView.LANDTable


        ''' <summary>
        ''' Used by Clone to get an empty instance of the derived type.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As LANDDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New LANDView.LANDTable())
        End Function

        ''' <summary>
        ''' The four derived child tables are built here so that their own overrides, such as
        ''' CreateView and CreateChildTables, apply beneath LAND; the locals are never read.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            ' Child LANDST01View.LANDST01Table
            Dim st01 As LANDST01View.LANDST01Table = New LANDST01View.LANDST01Table(Me)

            ' Child LANDST02View.LANDST02Table
            Dim st02 As LANDST02View.LANDST02Table = New LANDST02View.LANDST02Table(Me)

            ' Child BMERKIDBERView.BMERKIDBERTable
            Dim bmerk As BMERKIDBERView.BMERKIDBERTable = New BMERKIDBERView.BMERKIDBERTable(Me)

            ' Child VARFLDIDBERView.VARFLDIDBERTable
            Dim varfld As VARFLDIDBERView.VARFLDIDBERTable = New VARFLDIDBERView.VARFLDIDBERTable(Me)

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ADRSALGOTable
            Dim t As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ADRSALGOTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ADRSALGOTable(Me)

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.AUSLFAKTTable
            Dim t2 As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.AUSLFAKTTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.AUSLFAKTTable(Me)

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ERDTEILTable
            Dim t3 As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ERDTEILTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.ERDTEILTable(Me)

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.PORTOTable
            Dim t4 As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.PORTOTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.PORTOTable(Me)

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATAENIDBERTable
            Dim t5 As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATAENIDBERTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATAENIDBERTable(Me)

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATZUIDBERTable
            Dim t6 As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATZUIDBERTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView.USERDATZUIDBERTable(Me)

        End Sub


        ''' <summary>
        ''' Both arguments are ignored, so even a call with a parent row gets an unfiltered view
        ''' over all LAND rows.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New LANDView(Me)
        End Function

        ''' <summary>
        ''' Rows created here are the type that the view's NewRow casts to.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New LANDView.LANDTable.LANDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LANDView.LANDTable.LANDRow)
            End Get
        End Property

        ''' <summary>
        ''' Derived table row; it only binds the row to this table type.
        ''' </summary>
        Public Class LANDRow
            Inherits BaseTypes.P6.LAND.LANDView.LANDTable.LANDRow


            Public Sub New(ByVal table As LANDView.LANDTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class 'LANDTable

    Public Class LANDRowView
        Inherits BaseTypes.P6.LAND.LANDView.LANDRowView
        Public Sub New(ByVal container As LANDView, ByVal innerRow As LANDView.LANDTable.LANDRow)
            MyBase.New(container, innerRow)
        End Sub

        ''' <summary>
        ''' One collection per row view, never replaced, so bindings to it stay valid; it is an
        ''' observable collection, so listeners are notified of the Clear and Add calls in
        ''' UpdateDynamicArea.
        ''' </summary>
        Public ReadOnly Property DynamicAreaValues() As System.Collections.ObjectModel.ObservableCollection(Of System.Collections.Generic.KeyValuePair(Of String, String)) = New System.Collections.ObjectModel.ObservableCollection(Of System.Collections.Generic.KeyValuePair(Of String, String))


        ''' <summary>
        ''' The base handler runs first. The list is rebuilt only when the changed column is
        ''' LAND_RT_K070; changes to other columns leave it as it is.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
            MyBase.OnPropertyChanged(e)
            If e.Column Is CType(Me.View, LANDView)._LAND_RT_K070Column Then
                Me.UpdateDynamicArea()
            End If
        End Sub

        ''' <summary>
        ''' Treats LAND_RT_K070 as the name of a document table and copies column 0 as key and
        ''' column 1 as value from each of that table's rows. Example: a named table with rows
        ''' ("a","b") and ("c","d") gives [("a","b"), ("c","d")]. If the field is empty or Nothing,
        ''' the list keeps its old contents. If the lookup returns Nothing, the list is cleared and
        ''' left empty.
        ''' </summary>
        Public Sub UpdateDynamicArea()

            If Not String.IsNullOrEmpty(Me.LAND_RT_K070) Then
                Dim tablename As String = Me.LAND_RT_K070
                Dim t As ObroFen.Data.ModelTable = CType(Me.View, LANDView).Document.Tables(tablename)
                Me.DynamicAreaValues.Clear()
                If Not t Is Nothing Then
                    For Each r As ObroFen.Data.ModelRowBase In t.Rows
                        Me.DynamicAreaValues.Add(New System.Collections.Generic.KeyValuePair(Of String, String)(CType(r.Item(0), String), CType(r.Item(1), String)))
                    Next
                End If
            End If
        End Sub

    End Class

End Class 'LANDView


End Namespace
