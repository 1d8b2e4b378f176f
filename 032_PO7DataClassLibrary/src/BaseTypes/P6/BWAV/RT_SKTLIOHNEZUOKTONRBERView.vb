' Defines the view side of RT_SKTLIOHNEZUOKTONRBER: a named view whose five columns wrap the
' table's value columns under prefixed names, plus the factory that turns table rows into row
' views. Every constructor passes the same view name and differs only in what it hangs from, a
' table for a root view or a BWAV or same-type parent row with a relation. CreateColumns builds
' the columns that the row view's properties later fetch, and NewRow is where each inner table row
' becomes a row view.
Namespace BaseTypes.P6.BWAV
    
    Partial Public Class RT_SKTLIOHNEZUOKTONRBERView
        Inherits ObroFen.Data.Specialized.ModelView
        
        ''' <summary>
        ''' Two-type column pairing a view column with a table column; assigned only in
        ''' CreateColumns, so it stays Nothing until that runs.
        ''' </summary>
        Protected _RT_SKTLIOHNEZUOKTONRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        
        Protected _RT_SKTLIOHNEZUOKTONRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        
        Protected _RT_SKTLIOHNEZUOKTONRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        
        Protected _RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        
        Protected _RT_SKTLIOHNEZUOKTONRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        
        ''' <summary>
        ''' Root-view form, chosen by the table's CreateView when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As RT_SKTLIOHNEZUOKTONRBERTable)
            MyBase.New("BWAV_RT_SKTLIOHNEZUOKTONRBER", mt)
        End Sub
        
        Public Sub New(ByVal parentRow As BWAVView.BWAVRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BWAV_RT_SKTLIOHNEZUOKTONRBER", parentRow, relation)
        End Sub
        
        Public Sub New(ByVal parentRow As BWAVView.BWAVTable.BWAVRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BWAV_RT_SKTLIOHNEZUOKTONRBER", parentRow, relation)
        End Sub
        
        ''' <summary>
        ''' Same-type parent form, so one of these rows can own a nested view of the same kind.
        ''' </summary>
        Public Sub New(ByVal parentRow As RT_SKTLIOHNEZUOKTONRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BWAV_RT_SKTLIOHNEZUOKTONRBER", parentRow, relation)
        End Sub
        
        Public Sub New(ByVal parentRow As RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BWAV_RT_SKTLIOHNEZUOKTONRBER", parentRow, relation)
        End Sub
        
        Protected Overrides Sub CreateColumns()
            ' The key must match the name the table passes to its base constructor; a table
            ' registered under another name or of another type makes this lookup or the DirectCast
            ' fail.
            Dim mt = DirectCast(Me._tables.Value("RT_SKTLIOHNEZUOKTONRBER"), RT_SKTLIOHNEZUOKTONRBERTable)
            
            ' Each view column gets the table prefix and is bound to the matching table column;
            ' PKEY, REFPKEY and IDX get no view column, so the row view has no property for them.
            Me._RT_SKTLIOHNEZUOKTONRBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_SKTLIOHNEZUOKTONRBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._RT_SKTLIOHNEZUOKTONRBER_VALUEColumn)
            
            Me._RT_SKTLIOHNEZUOKTONRBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_SKTLIOHNEZUOKTONRBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._RT_SKTLIOHNEZUOKTONRBER_VALUEFICColumn)
            
            Me._RT_SKTLIOHNEZUOKTONRBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_SKTLIOHNEZUOKTONRBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._RT_SKTLIOHNEZUOKTONRBER_VALUEQMODEColumn)
            
            Me._RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAMColumn)
            
            Me._RT_SKTLIOHNEZUOKTONRBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("RT_SKTLIOHNEZUOKTONRBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._RT_SKTLIOHNEZUOKTONRBER_VALUEDBColumn)
        End Sub
        
        Public ReadOnly Property RT_SKTLIOHNEZUOKTONRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RT_SKTLIOHNEZUOKTONRBER_VALUEColumn
            End Get
        End Property
        
        Public ReadOnly Property RT_SKTLIOHNEZUOKTONRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RT_SKTLIOHNEZUOKTONRBER_VALUEFICColumn
            End Get
        End Property
        
        Public ReadOnly Property RT_SKTLIOHNEZUOKTONRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RT_SKTLIOHNEZUOKTONRBER_VALUEQMODEColumn
            End Get
        End Property
        
        Public ReadOnly Property RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RT_SKTLIOHNEZUOKTONRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        
        Public ReadOnly Property RT_SKTLIOHNEZUOKTONRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RT_SKTLIOHNEZUOKTONRBER_VALUEDBColumn
            End Get
        End Property
        
        ''' <summary>
        ''' Expects the inner row to be the table's typed row; any other row type throws
        ''' InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New RT_SKTLIOHNEZUOKTONRBERRowView(Me, DirectCast(innerRow, RT_SKTLIOHNEZUOKTONRBERTable.RT_SKTLIOHNEZUOKTONRBERRow))
        End Function
        
        ''' <summary>
        ''' Matches the type NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RT_SKTLIOHNEZUOKTONRBERRowView)
            End Get
        End Property
    End Class
    
End Namespace
