' Exposes a child table named "VIDBER" as a model view named "VGAR_VIDBER" whose rows carry five
' string value columns. VIDBERTable defines eight columns with PKEY as the primary key and fills
' that key on every row it creates through NewRow. Its CreateView chooses a view constructor by
' the runtime type of the parent row and falls back to the base for any other type. The view's
' CreateColumns finds the "VIDBER" table among its tables and wraps five of its columns as
' prefixed view columns, which the typed accessors and the VIDBERRowView properties then read and
' write. Rows find their columns by casting their container, so a VIDBERRow must sit in a
' VIDBERTable and a VIDBERRowView in a VIDBERView.
Imports PO7DataClassLibrary.BaseTypes.P6.VGAR
Imports ObroFen.Data
Namespace BaseTypes.P6.VGAR
Partial Public Class VIDBERView
    Inherits ObroFen.Data.Specialized.ModelView
#Region "Conlumns declaration"
    ''' <summary>
    ''' View-side columns, each pairing a prefixed view name with the matching VIDBERTable column.
    ''' They stay Nothing until CreateColumns assigns them, and until then the accessors below
    ''' return Nothing.
    ''' </summary>
    Protected _VIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _VIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _VIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _VIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _VIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Root view over a table with no parent row; CreateView uses it when parentRow is Nothing.
    ''' Every constructor passes the same view name, "VGAR_VIDBER".
    ''' </summary>
    Public Sub New(ByVal mt As VIDBERTable)
        MyBase.New("VGAR_VIDBER", mt)
    End Sub

    ''' <summary>
    ''' The child-view overloads differ only in the parent row type they accept, and CreateView
    ''' picks among them by testing that type.
    ''' </summary>
    Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
        MyBase.New("VGAR_VIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
        MyBase.New("VGAR_VIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a VIDBER row view as parent, so a VIDBER row can head another VIDBER view through
    ''' the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As VIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("VGAR_VIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As VIDBERTable.VIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("VGAR_VIDBER", parentRow, relation)
    End Sub
#End Region
#Region "Conlumns implementation"

    ''' <summary>
    ''' Looks up the table by the key "VIDBER" and uses it at once, so that key must be present in
    ''' _tables. Only the five VALUE columns are brought into the view; PKEY, REFPKEY and IDX stay
    ''' on the table with no view accessor. The Add calls fix the order of the view's Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mt As VIDBERView.VIDBERTable = Me._tables("VIDBER")
        ' The first argument names the view column and the second is the table column it reads.
        ' Renaming "VIDBER_VALUE" changes the view's name for the column, not the table column
        ' behind it.
        Me._VIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("VIDBER_VALUE", mt.VALUEColumn)
        Me.Columns.Add(Me._VIDBER_VALUEColumn)
        Me._VIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("VIDBER_VALUEFIC", mt.VALUEFICColumn)
        Me.Columns.Add(Me._VIDBER_VALUEFICColumn)
        Me._VIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("VIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
        Me.Columns.Add(Me._VIDBER_VALUEQMODEColumn)
        Me._VIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("VIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me._VIDBER_VALUEINFOCONDPARAMColumn)
        Me._VIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("VIDBER_VALUEDB", mt.VALUEDBColumn)
        Me.Columns.Add(Me._VIDBER_VALUEDBColumn)
    End Sub
#End Region
#Region "Imported Columns Accessors"

    ''' <summary>
    ''' The VIDBERRowView properties reach their columns through these accessors, so a row view used
    ''' before CreateColumns has run would pass Nothing as the column.
    ''' </summary>
    Public ReadOnly Property VIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return Me._VIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return Me._VIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return Me._VIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return Me._VIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return Me._VIDBER_VALUEDBColumn
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Wraps each inner row in a VIDBERRowView and passes this view along with it. The row view's
    ''' properties then cast their container to VIDBERView.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New VIDBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(VIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' The underlying table named "VIDBER", with its own typed row class; TableKind reports it as a
    ''' VIEW.
    ''' </summary>
    Public Class VIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
#Region "Columns declaration"
        ''' <summary>
        ''' The column fields are ReadOnly, so only the constructors below can assign them, and both
        ''' build the same eight columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region
        ''' <summary>
        ''' Builds a table with no parent table. Clone uses it, and being Protected it cannot be
        ''' called from outside.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VIDBER")

            ' Only PKEY is flagged as a primary key, and InitRow fills it. IDX defaults to 0 and
            ' every string column defaults to Nothing.
            Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns must come after the field assignments because it adds the fields as they
            ' stand at that point. Calling it earlier would add Nothing entries. InitClass runs
            ' only once all eight columns are in place.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Ties the table to a VGAR parent table; otherwise it builds the same columns as the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As VGARView.VGARTable)
            MyBase.New("VIDBER", parentTable)

            Me.PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
            Me.VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Creates a fresh table with no parent through the protected constructor, hands it to
        ''' InitClone and returns what InitClone gives back.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New VIDBERTable)
        End Function

        ''' <summary>
        ''' Adds the columns in declaration order, from PKEY first to VALUEDB last.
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
        ''' The tests run in order and the first type that matches wins. For example, a
        ''' VGARView.VGARRowView parent goes to the VGARRowView overload together with
        ''' parentRelation. Nothing gives a root view, and any unlisted type goes to the base
        ''' CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New VIDBERView(Me)
            ElseIf TypeOf parentRow Is VGARView.VGARRowView Then
                Return New VIDBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
            ElseIf TypeOf parentRow Is VGARView.VGARTable.VGARRow Then
                Return New VIDBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
            ElseIf TypeOf parentRow Is VIDBERView.VIDBERRowView Then
                Return New VIDBERView(CType(parentRow, VIDBERView.VIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is VIDBERView.VIDBERTable.VIDBERRow Then
                Return New VIDBERView(CType(parentRow, VIDBERView.VIDBERTable.VIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the base's PrimaryKeyColumn, so each new row has a
        ''' key value without the caller setting one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row made here passes through InitRow before it is returned, so callers always
        ''' receive a keyed row.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New VIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports the VIEW kind even though this class is the table under the view.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.VIEW
            End Get
        End Property
#Region "Rows declaration"

        ''' <summary>
        ''' Each property casts _container to VIDBERTable to find its column. A row whose container
        ''' is not a VIDBERTable throws InvalidCastException on any property access.
        ''' </summary>
        Public Class VIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, VIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, VIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, VIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, VIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer column, and its column default is 0 rather than Nothing.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, VIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, VIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, VIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, VIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, VIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, VIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, VIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, VIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, VIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, VIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, VIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, VIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
#End Region

    End Class

    Partial Public Class VIDBERRowView
        Inherits ModelRowView
#Region "Imported Columns Properties"

        ''' <summary>
        ''' The DisplayName labels do not always match the property names. Here VIDBER_VALUE is
        ''' labelled "VIDBER_DESC", so components that read DisplayNameAttribute show that label,
        ''' while code that binds by property name still uses VIDBER_VALUE. Each property casts
        ''' _container to VIDBERView, so a row view outside a VIDBERView throws
        ''' InvalidCastException.
        ''' </summary>
        <System.ComponentModel.DisplayName("VIDBER_DESC")>
        Public Property VIDBER_VALUE As String
            Get
                Return Me.Get(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property VIDBER_VALUEFIC As String
            Get
                Return Me.Get(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property VIDBER_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property VIDBER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This property is labelled just "VIDBER", which differs from its property name
        ''' VIDBER_VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("VIDBER")>
        Public Property VIDBER_VALUEDB As String
            Get
                Return Me.Get(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, VIDBERView).VIDBER_VALUEDBColumn, value)
            End Set
        End Property
#End Region

    End Class

End Class
End Namespace
