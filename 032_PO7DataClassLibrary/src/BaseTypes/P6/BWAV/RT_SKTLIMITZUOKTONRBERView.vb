' Defines the read-only data model for the RT_SKTLIMITZUOKTONRBER child table under BWAV, plus a
' view that exposes its five string data columns for display. The nested table owns eight columns
' and creates rows whose primary key is seeded from each row's identifier. It also builds a view
' whose constructor is chosen by the kind of parent row it receives. In CreateColumns, the view
' looks up that table by name and wraps each table data column in a prefixed view column. Row
' views read and write through those wrappers, while table rows go straight to the table columns.
' The PKEY, REFPKEY and IDX columns stay on the table and are not wrapped in the view.
Imports System.ComponentModel
Imports ObroFen.Utility
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.BWAV

Partial Public Class RT_SKTLIMITZUOKTONRBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Column accessors "

    ''' <summary>
    ''' Wrappers around the table's data columns, assigned only in CreateColumns; until it runs,
    ''' these fields and the accessor properties below are Nothing.
    ''' </summary>
    Protected _RT_SKTLIMITZUOKTONRBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_SKTLIMITZUOKTONRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_SKTLIMITZUOKTONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_SKTLIMITZUOKTONRBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View over the whole table with no parent row; CreateView picks this overload when parentRow
    ''' is Nothing. Every constructor passes the same view name to the base.
    ''' </summary>
    Public Sub New(ByVal mt As RT_SKTLIMITZUOKTONRBERTable)
        MyBase.New("BWAV_RT_SKTLIMITZUOKTONRBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the declared parent type, and all forward to
    ''' the same base constructor. Separate overloads let CreateView pass a strongly typed row after
    ''' its TypeOf checks.
    ''' </summary>
    Public Sub New(ByVal parentRow As BWAVView.BWAVRowView, ByVal relation As ModelRelation)
        MyBase.New("BWAV_RT_SKTLIMITZUOKTONRBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BWAVView.BWAVTable.BWAVRow, ByVal relation As ModelRelation)
        MyBase.New("BWAV_RT_SKTLIMITZUOKTONRBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' These last two overloads take a row of this same table or of this view, for a relation whose
    ''' parent is RT_SKTLIMITZUOKTONRBER itself.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_SKTLIMITZUOKTONRBERRowView, ByVal relation As ModelRelation)
        MyBase.New("BWAV_RT_SKTLIMITZUOKTONRBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow, ByVal relation As ModelRelation)
        MyBase.New("BWAV_RT_SKTLIMITZUOKTONRBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' Uses the table registered in _tables under the name RT_SKTLIMITZUOKTONRBER. DirectCast
        ' throws InvalidCastException if that entry is another type. If the lookup yields Nothing,
        ' the first t.VALUEColumn access throws NullReferenceException.
        Dim t As RT_SKTLIMITZUOKTONRBERTable = DirectCast(_tables.Value("RT_SKTLIMITZUOKTONRBER"), RT_SKTLIMITZUOKTONRBERTable)

        ' Each wrapper gets the prefixed view name, the matching table column as its source, and
        ' Nothing as the third argument. The same instance is stored in the field and added to
        ' Columns, so the accessors and the view's column collection refer to one object. They are
        ' added in the table's declaration order.
        _RT_SKTLIMITZUOKTONRBER_VALUEColumn = New ModelColumn(Of String, String)("RT_SKTLIMITZUOKTONRBER_VALUE", t.VALUEColumn, Nothing)
        Me.Columns.Add(_RT_SKTLIMITZUOKTONRBER_VALUEColumn)
        _RT_SKTLIMITZUOKTONRBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_SKTLIMITZUOKTONRBER_VALUEFIC", t.VALUEFICColumn, Nothing)
        Me.Columns.Add(_RT_SKTLIMITZUOKTONRBER_VALUEFICColumn)
        _RT_SKTLIMITZUOKTONRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_SKTLIMITZUOKTONRBER_VALUEQMODE", t.VALUEQMODEColumn, Nothing)
        Me.Columns.Add(_RT_SKTLIMITZUOKTONRBER_VALUEQMODEColumn)
        _RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing)
        Me.Columns.Add(_RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAMColumn)
        _RT_SKTLIMITZUOKTONRBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_SKTLIMITZUOKTONRBER_VALUEDB", t.VALUEDBColumn, Nothing)
        Me.Columns.Add(_RT_SKTLIMITZUOKTONRBER_VALUEDBColumn)
    End Sub
    
    ''' <summary>
    ''' The five accessors hand out the wrappers built in CreateColumns; the row view properties
    ''' below reach them through their container to locate values.
    ''' </summary>
    Public ReadOnly Property RT_SKTLIMITZUOKTONRBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _RT_SKTLIMITZUOKTONRBER_VALUEColumn
        End Get
    End Property
    
    Public ReadOnly Property RT_SKTLIMITZUOKTONRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _RT_SKTLIMITZUOKTONRBER_VALUEFICColumn
        End Get
    End Property
    
    Public ReadOnly Property RT_SKTLIMITZUOKTONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _RT_SKTLIMITZUOKTONRBER_VALUEQMODEColumn
        End Get
    End Property
    
    Public ReadOnly Property RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    
    Public ReadOnly Property RT_SKTLIMITZUOKTONRBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _RT_SKTLIMITZUOKTONRBER_VALUEDBColumn
        End Get
    End Property
    
#End Region

    ''' <summary>
    ''' DirectCast throws InvalidCastException for any innerRow that is not an
    ''' RT_SKTLIMITZUOKTONRBERRow, so only rows of this table can be wrapped here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New RT_SKTLIMITZUOKTONRBERRowView(Me, DirectCast(innerRow, RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow))
    End Function

    ''' <summary>
    ''' Matches the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(RT_SKTLIMITZUOKTONRBERRowView)
        End Get
    End Property

    ' -----------------------------------------------------------
    ''' <summary>
    ''' Dieser Klasse beschreibt eine Tabelle <example><c>RT_SKTLIMITZUOKTONRBER</c></example> mit den Spalten 
    ''' <example><c>PKEY</c></example> als Primaerschluessel, dem Fremdschluessel <example><c>REFPKEY</c></example> als Verweis auf den Elternsatz
    ''' sowie dem Index  <example><c>IDX</c></example>  zur Beschreibung der Wiederholung 
    ''' des Kindelementes und der <example><c>VALUE</c></example>-Spalte die alle Daten der Tabelle RT_SKTLIMITZUOKTONRBER aufnimmt. 
    ''' 
    ''' Die Klasse enthaelt die Definition der Kind-Elemente. Die Eltern-Elemente enthalten nur Referenzen (wie Foreign Keys) 
    ''' hinein, nicht aber die eigentlichen Daten.
    ''' 
    ''' Diese Klasse stellt quasi den RT-Baustein dar.
    ''' 
    ''' </summary>
    ''' -----------------------------------------------------------------------------------------------------------------------
    Public Class RT_SKTLIMITZUOKTONRBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged as primary key, and InitRow fills it. IDX is the sole
        ''' Integer column; all others hold strings. The fields are ReadOnly, so each field, its
        ''' Columns entry and the row properties stay bound to one column object for the table's
        ''' lifetime.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless form used by Clone, with no parent table. AddColumns runs first, so all
        ''' eight columns are registered by the time InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("RT_SKTLIMITZUOKTONRBER")
            AddColumns()
            ' -- initialize --
            InitClass()
        End Sub

        ''' <summary>
        ''' Same steps as the parameterless constructor, but it passes the BWAV parent table to the
        ''' base.
        ''' </summary>
        Public Sub New(ByVal parentTable As BWAVView.BWAVTable)
            MyBase.New("RT_SKTLIMITZUOKTONRBER", parentTable)
            AddColumns()
            ' -- initialize --
            InitClass()
        End Sub

        ''' <summary>
        ''' Hands a fresh parent-less instance, already holding its columns, to InitClone and
        ''' returns whatever InitClone returns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New RT_SKTLIMITZUOKTONRBERTable())
        End Function

        ''' <summary>
        ''' Both constructors call this once, before InitClass; the add order here sets the order of
        ''' Me.Columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Chooses a view from the runtime type of parentRow. Each of the four known parent types
        ''' yields a view tied to that row and parentRelation, and any other type falls back to the
        ''' base implementation. The checks run top to bottom, so the first match wins if a type
        ''' satisfies more than one.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row, parentRelation is ignored and the view covers the whole table.
            If (parentRow Is Nothing) Then
                Return New RT_SKTLIMITZUOKTONRBERView(Me)
            ElseIf (TypeOf parentRow Is BWAVView.BWAVRowView) Then
                Return New RT_SKTLIMITZUOKTONRBERView(DirectCast(parentRow, BWAVView.BWAVRowView), parentRelation)
            ElseIf (TypeOf parentRow Is BWAVView.BWAVTable.BWAVRow) Then
                Return New RT_SKTLIMITZUOKTONRBERView(DirectCast(parentRow, BWAVView.BWAVTable.BWAVRow), parentRelation)
            ElseIf (TypeOf parentRow Is RT_SKTLIMITZUOKTONRBERRowView) Then
                Return New RT_SKTLIMITZUOKTONRBERView(DirectCast(parentRow, RT_SKTLIMITZUOKTONRBERRowView), parentRelation)
            ElseIf (TypeOf parentRow Is RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow) Then
                Return New RT_SKTLIMITZUOKTONRBERView(DirectCast(parentRow, RT_SKTLIMITZUOKTONRBERTable.RT_SKTLIMITZUOKTONRBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so a fresh row has a key
        ''' before any caller sets PKEY. A later PKEY assignment overwrites it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow, so it starts with its primary key filled.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RT_SKTLIMITZUOKTONRBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RT_SKTLIMITZUOKTONRBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Only reports the table kind to the framework; the setters in the row and row view
        ''' classes are not blocked here.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.[ReadOnly]
            End Get
        End Property


        ''' <summary>
        ''' Typed row for the table. Each property casts _container to RT_SKTLIMITZUOKTONRBERTable
        ''' with CType and reads or writes through that table's column field. A row whose container
        ''' is another table type makes the cast throw InvalidCastException.
        ''' </summary>
        Public Class RT_SKTLIMITZUOKTONRBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As RT_SKTLIMITZUOKTONRBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, RT_SKTLIMITZUOKTONRBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ' ----------------------------------------------------------
    ''' <summary>
    ''' Zeilensicht <example><c>RT_SKTLIMITZUOKTONRBERRowView</c></example> mit Spalten die nur zur Anzeige sichtbar sind (auch in AuswahlListen). 
    ''' </summary>
    ''' -------------------------------------------------------------------------
    Partial Public Class RT_SKTLIMITZUOKTONRBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName sets the caption that bound UI, such as grids or selection lists, shows for
        ''' each property. Captions do not always match property names; this one shows
        ''' RT_SKTLIMITZUOKTONRBER_DESC.
        ''' </summary>
        <DisplayName("RT_SKTLIMITZUOKTONRBER_DESC")>
        Public Property RT_SKTLIMITZUOKTONRBER_VALUE() As String
            Get
                ' Each row-view property casts _container to RT_SKTLIMITZUOKTONRBERView with
                ' DirectCast and goes through the view's wrapper column, which CreateColumns bound
                ' to the matching table column. Before CreateColumns has run, the wrapper passed
                ' to Get or Set is Nothing.
                Return Me.Get(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEFIC")>
        Public Property RT_SKTLIMITZUOKTONRBER_VALUEFIC() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property RT_SKTLIMITZUOKTONRBER_VALUEQMODE() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' VALUEDB is captioned with the bare table name, while VALUE carries the _DESC caption;
        ''' changing either attribute changes the column header users see.
        ''' </summary>
        <DisplayName("RT_SKTLIMITZUOKTONRBER")>
        Public Property RT_SKTLIMITZUOKTONRBER_VALUEDB() As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(_container, RT_SKTLIMITZUOKTONRBERView).RT_SKTLIMITZUOKTONRBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
