' Defines a typed table, its row class and a view over that table for the FEGRU data, with
' constructors that bind a view to DOVE or FEGRU parent rows through a relation. FEGRUTable owns
' eight columns and creates FEGRURow objects whose properties read and write those columns. Its
' CreateView picks the FEGRUView constructor that matches the runtime type of the parent row.
' FEGRUView, named "DOVE_FEGRU", builds five string view columns in CreateColumns, each wrapping
' one table column, and wraps every inner FEGRURow in a FEGRURowView. Row and row-view properties
' find their column by casting the shared _container back to FEGRUTable or FEGRUView, so a row
' only works inside a container of that type.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE
Partial Public Class FEGRUView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These fields are set only in CreateColumns, so until it runs they and their public
    ''' properties return Nothing. WithEvents allows Handles clauses on the columns' events.
    ''' </summary>
    Protected WithEvents _FEGRU_VALUEColumn As ModelColumn(Of String, String)
    Protected WithEvents _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
    Protected WithEvents _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected WithEvents _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected WithEvents _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

    '''-------------------------------------------------------------------------
    ''' <summary>
    '''       Initialisiert eine neue Instanz der <see cref="FEGRUView" />-Klasse.
    ''' </summary>
    ''' <exclude />
    '''-------------------------------------------------------------------------
    Public Sub New(ByVal mt As FEGRUTable)
        ' Unparented view over the whole table. Every constructor passes the same view name
        ' "DOVE_FEGRU".
        MyBase.New("DOVE_FEGRU", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of parentRow.
    ''' FEGRUTable.CreateView casts to each type so that the call binds to the right overload, and
    ''' the FEGRU row types let one FEGRU row act as parent for another.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
        MyBase.New("DOVE_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
        MyBase.New("DOVE_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
        MyBase.New("DOVE_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
        MyBase.New("DOVE_FEGRU", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the table under the key "FEGRU", the same name FEGRUTable passes to its base
    ''' constructor; an object of another type makes CType throw InvalidCastException. Only the five
    ''' value columns are exposed, so PKEY, REFPKEY and IDX stay reachable only on the table. Each
    ''' view column gets a "FEGRU_" prefix, for example FEGRU_VALUE wraps table column VALUE.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim tmpTable As FEGRUTable = CType(_tables("FEGRU"), FEGRUTable)
        _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", tmpTable.VALUEColumn)
        Me.Columns.Add(_FEGRU_VALUEColumn)
        _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", tmpTable.VALUEFICColumn)
        Me.Columns.Add(_FEGRU_VALUEFICColumn)
        _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", tmpTable.VALUEQMODEColumn)
        Me.Columns.Add(_FEGRU_VALUEQMODEColumn)
        _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", tmpTable.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
        _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", tmpTable.VALUEDBColumn)
        Me.Columns.Add(_FEGRU_VALUEDBColumn)


    End Sub

    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")> _
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Tells the base class that rows of this view are FEGRURowView, which matches what
            ' NewRow builds.
            Return GetType(FEGRURowView)
        End Get
    End Property

#Region "Columns"
    Public ReadOnly Property FEGRU_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEDBColumn
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Wraps a table row in a view row. The CType requires innerRow to be a FEGRURow, otherwise it
    ''' throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
    End Function

#Region "FEGRUTable"
    Public Class FEGRUTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' Field initializers run after MyBase.New and before the rest of the constructor body, so
        ''' these instances already exist when AddColumns registers them. PKEY is the only column
        ''' flagged IsPKey.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Constructor"

#Region "CloneFactory"
        ''' <summary>
        ''' Creates an empty instance through the protected parameterless constructor, which has no
        ''' parent table, and hands it to the base InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New FEGRUTable)
        End Function
#End Region

        ''' -------------------------------------------------------------------------
        ''' <summary>
        ''' Initialisiert eine neue Instanz des <see cref="FEGRUTable" />-Typs.
        ''' </summary>
        ''' -------------------------------------------------------------------------
        Protected Sub New()
            ' Both constructors register the columns first and call InitClass afterwards.
            MyBase.New("FEGRU")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' -------------------------------------------------------------------------
        ''' <summary>
        ''' Initialisiert eine neue Instanz des <see cref="FEGRUTable" />-Typs.
        ''' </summary>
        ''' <exclude />
        ''' -------------------------------------------------------------------------
        Public Sub New(ByVal parentTable As DOVEView.DOVETable)
            ' Same as the protected constructor, except that the table is attached to a DOVE
            ' parent table.
            MyBase.New("FEGRU", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Adds all eight columns in declaration order. A column declared above but not added here
        ''' would not be part of Columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' For example, a DOVEView.DOVERowView parent matches the second test and yields a view
        ''' bound to that row and parentRelation. A parentRow of any other type falls through to the
        ''' base implementation. With no parent row, parentRelation is ignored and the view covers
        ''' the whole table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New FEGRUView(Me)
            End If
            If TypeOf parentRow Is DOVEView.DOVERowView Then
                Return New FEGRUView(CType(parentRow, DOVEView.DOVERowView), parentRelation)
            End If
            If TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                Return New FEGRUView(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
            End If
            If TypeOf parentRow Is FEGRURowView Then
                Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
            End If
            If TypeOf parentRow Is FEGRUTable.FEGRURow Then
                Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Copies the row's own RowIdentifier into the primary key column (PKEY, the only one
            ' flagged IsPKey), so each new row has a key before the caller sets any value.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Every row created through this method passes through InitRow before it is returned.
            Return InitRow(New FEGRURow(Me))
        End Function

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")> _
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRURow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Reports this table as core data to code that branches on TableKind.
                Return PatConstants.enumTableKind.tblCOREData
            End Get
        End Property

#End Region

#Region "FEGRURow"

        ''' <summary>
        ''' Typed accessors over ModelRow. Each property looks up its column on the owning table, so
        ''' _container must be a FEGRUTable or the CType throws.
        ''' </summary>
        Public Class FEGRURow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FEGRUTable)
                MyBase.New(table)
            End Sub

#Region "Columns"
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FEGRUTable).PKEYColumn, value)
                End Set

            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FEGRUTable).REFPKEYColumn, value)
                End Set

            End Property
            ''' <summary>
            ''' IDX is the only column that is not a string, and it is read and written as Integer.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, FEGRUTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(CType(_container, FEGRUTable).IDXColumn, value)
                End Set

            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FEGRUTable).VALUEColumn, value)
                End Set

            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FEGRUTable).VALUEFICColumn, value)
                End Set

            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
                End Set

            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
                End Set

            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, FEGRUTable).VALUEDBColumn, value)
                End Set

            End Property
#End Region

        End Class

#End Region

    End Class
#End Region

#Region "FEGRURowView"
    Partial Public Class FEGRURowView
        Inherits ModelRowView

#Region "Columns"
        ''' <summary>
        ''' The display name differs from the property name, so this value appears as "FEGRU_DESC".
        ''' Reads and writes go through the view column, which wraps table column VALUE.
        ''' </summary>
        <DisplayName("FEGRU_DESC")> _
        Public Property FEGRU_VALUE() As String
            Get
                Return [Get](CType(_container, FEGRUView).FEGRU_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEFIC")> _
        Public Property FEGRU_VALUEFIC() As String
            Get
                Return [Get](CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")> _
        Public Property FEGRU_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")> _
        Public Property FEGRU_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Appears under the display name "FEGRU" and reads and writes through the view column that
        ''' wraps table column VALUEDB.
        ''' </summary>
        <DisplayName("FEGRU")> _
        Public Property FEGRU_VALUEDB() As String
            Get
                Return [Get](CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
            End Set
        End Property
#End Region

    End Class
#End Region

End Class
End Namespace
