' Defines a typed view over the BMERKIDBER table, the nested table class that owns the stored
' columns, and a typed row class for each of them. BMERKIDBERTable creates thirteen columns: a
' string key PKEY, REFPKEY, an integer IDX and ten string ID/VALUE columns. It hands out
' BMERKIDBERRow objects whose key is filled from RowIdentifier as they are made. BMERKIDBERView,
' named "LAND_BMERKIDBER", wraps ten of those table columns (all but PKEY, REFPKEY and IDX) in its
' CreateColumns override and exposes them through BMERKIDBERRowView. The table's CreateView picks
' a view constructor from the runtime type of the parent row: none, a LAND row or row view, or a
' BMERKIDBER row or row view. Every typed property reads and writes through its container's column
' objects, so those columns must exist before any row property is used.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.LAND

#Region "'BMERKIDBERView'"
  'Section: LandClass.vb
  Public Class BMERKIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Unfiltered view over a whole table, which CreateView uses when no parent row is given; every
    ''' constructor passes the same view name to the base.
    ''' </summary>
    Public Sub New (ByVal mt As BMERKIDBERTable)
      MyBase.New ("LAND_BMERKIDBER", mt)
    End Sub

    ''' <summary>
    ''' Child-view constructor for a LANDRowView parent. The relation goes to the base unchanged,
    ''' and this overload and the next three differ only in parent type, so CreateView can call each
    ''' with a typed row.
    ''' </summary>
    Public Sub New (ByVal parentRow As LANDView.LANDRowView, ByVal relation As ModelRelation)
      MyBase.New ("LAND_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous overload, but for a plain LAND table row rather than its row view.
    ''' </summary>
    Public Sub New (ByVal parentRow As LANDView.LANDTable.LANDRow, ByVal relation As ModelRelation)
      MyBase.New ("LAND_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a BMERKIDBER row view as parent, so a view of this table can sit under a row of the
    ''' same table.
    ''' </summary>
    Public Sub New (ByVal parentRow As BMERKIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New ("LAND_BMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Plain-row counterpart of the previous overload, matching the last typed branch in
    ''' CreateView.
    ''' </summary>
    Public Sub New (ByVal parentRow As BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ModelRelation)
      MyBase.New ("LAND_BMERKIDBER", parentRow, relation)
    End Sub

#Region "Columns"
    'Part: BMERKIDBERView
#Region "BMERKIDBER"

    ''' <summary>
    ''' Ten view columns, one for each ID/VALUE table column. They stay Nothing until CreateColumns
    ''' has run, and the public properties below return whatever is held here at that moment.
    ''' </summary>
    Protected _BMERKIDBER_IDColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_IDFICColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_IDQMODEColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_IDDBColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_VALUEColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_VALUEFICColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_VALUEQMODEColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn (Of String, String)
    Protected _BMERKIDBER_VALUEDBColumn As ModelColumn (Of String, String)
#End Region
#End Region

    ''' <summary>
    ''' Builds the view's columns from the table stored under the key "BMERKIDBER" in _tables. The
    ''' result is typed as BMERKIDBERTable so its column fields, such as IDColumn, can be read
    ''' directly.
    ''' </summary>
    Protected Overrides Sub CreateColumns ()
      Dim mt As BMERKIDBERTable = _tables ("BMERKIDBER")

#Region "BMERKIDBER"
      ' Each view column gets a view-level name prefixed with BMERKIDBER_ and wraps the table
      ' column of the same base name. PKEY, REFPKEY and IDX get no wrapper, so rows reached
      ' through this view cannot read them by a typed property.
      _BMERKIDBER_IDColumn = New ModelColumn (Of String, String) ("BMERKIDBER_ID", mt.IDColumn)
      Columns.Add (_BMERKIDBER_IDColumn)
      _BMERKIDBER_IDFICColumn = New ModelColumn (Of String, String) ("BMERKIDBER_IDFIC", mt.IDFICColumn)
      Columns.Add (_BMERKIDBER_IDFICColumn)
      _BMERKIDBER_IDQMODEColumn = New ModelColumn (Of String, String) ("BMERKIDBER_IDQMODE", mt.IDQMODEColumn)
      Columns.Add (_BMERKIDBER_IDQMODEColumn)
      _BMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn (Of String, String) ("BMERKIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn)
      Columns.Add (_BMERKIDBER_IDINFOCONDPARAMColumn)
      _BMERKIDBER_IDDBColumn = New ModelColumn (Of String, String) ("BMERKIDBER_IDDB", mt.IDDBColumn)
      Columns.Add (_BMERKIDBER_IDDBColumn)
      ' BMERKIDBERRowView shows this VALUE column under the label BMERKIDBER_DESC rather than its
      ' own name.
      _BMERKIDBER_VALUEColumn = New ModelColumn (Of String, String) ("BMERKIDBER_VALUE", mt.VALUEColumn)
      Columns.Add (_BMERKIDBER_VALUEColumn)
      _BMERKIDBER_VALUEFICColumn = New ModelColumn (Of String, String) ("BMERKIDBER_VALUEFIC", mt.VALUEFICColumn)
      Columns.Add (_BMERKIDBER_VALUEFICColumn)
      _BMERKIDBER_VALUEQMODEColumn = New ModelColumn (Of String, String) ("BMERKIDBER_VALUEQMODE", mt.VALUEQMODEColumn)
      Columns.Add (_BMERKIDBER_VALUEQMODEColumn)
      _BMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn (Of String, String) ("BMERKIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
      Columns.Add (_BMERKIDBER_VALUEINFOCONDPARAMColumn)
      ' The last wrapper; VALUEDB is labelled simply BMERKIDBER in the row view.
      _BMERKIDBER_VALUEDBColumn = New ModelColumn (Of String, String) ("BMERKIDBER_VALUEDB", mt.VALUEDBColumn)
      Columns.Add (_BMERKIDBER_VALUEDBColumn)
#End Region

    End Sub

    ''' <summary>
    ''' Read-only accessors that BMERKIDBERRowView casts to on every property access; each one
    ''' yields Nothing if called before CreateColumns has filled the fields.
    ''' </summary>
    Public ReadOnly Property BMERKIDBER_IDColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_IDFICColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_IDQMODEColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_IDDBColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_IDDBColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_VALUEColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_VALUEFICColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_VALUEQMODEColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BMERKIDBER_VALUEDBColumn As ModelColumn (Of String, String)
      Get
        Return _BMERKIDBER_VALUEDBColumn
      End Get
    End Property


#Region "Override Helper Methods"
    'Part: BMERKIDBERView
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Wraps a table row as a row view belonging to this view. CType throws InvalidCastException
      ' if innerRow is some other row type, and passes Nothing through unchanged.
      Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERTable.BMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type; the nested table's own RowType reports BMERKIDBERRow instead, so
    ''' each container names the row class it creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BMERKIDBERRowView)
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Nested table class holding the stored columns; the view above wraps ten of them, and this
    ''' class also decides how views and rows are created.
    ''' </summary>
    Public Class BMERKIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'Table BMERKIDBER
      Public Shadows ReadOnly PKEYColumn As ModelColumn (Of String)
      ''' <summary>
      ''' These fields are ReadOnly, and the language lets only constructors assign them, so both
      ''' constructors repeat the same thirteen assignments instead of sharing a helper method.
      ''' </summary>
      Public Shadows ReadOnly REFPKEYColumn As ModelColumn (Of String)
      ''' <summary>
      ''' IDX is the only integer column and is created with 0 as its second argument, where every
      ''' string column is given Nothing.
      ''' </summary>
      Public Shadows ReadOnly IDXColumn As ModelColumn (Of Integer)
      Public Shadows ReadOnly IDColumn As ModelColumn (Of String)
      Public Shadows ReadOnly IDFICColumn As ModelColumn (Of String)
      Public Shadows ReadOnly IDQMODEColumn As ModelColumn (Of String)
      Public Shadows ReadOnly IDINFOCONDPARAMColumn As ModelColumn (Of String)
      Public Shadows ReadOnly IDDBColumn As ModelColumn (Of String)
      Public Shadows ReadOnly VALUEColumn As ModelColumn (Of String)
      Public Shadows ReadOnly VALUEFICColumn As ModelColumn (Of String)
      Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn (Of String)
      Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn (Of String)
      Public Shadows ReadOnly VALUEDBColumn As ModelColumn (Of String)

      ''' <summary>
      ''' Protected parameterless constructor that sets no parent table; Clone is its only caller in
      ''' this class.
      ''' </summary>
      Protected Sub New ()
        MyBase.New ("BMERKIDBER")

        'Create all columns before adding them all at once in ctor
        PKEYColumn         = New ModelColumn (Of String) ("PKEY", Nothing) With {.isPKey = True}
        REFPKEYColumn      = New ModelColumn (Of String) ("REFPKEY", Nothing)
        IDXColumn          = New ModelColumn (Of Integer) ("IDX", 0)
        IDColumn           = New ModelColumn (Of String) ("ID", Nothing)
        IDFICColumn        = New ModelColumn (Of String) ("IDFIC", Nothing)
        IDQMODEColumn      = New ModelColumn (Of String) ("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn (Of String) ("IDINFOCONDPARAM", Nothing)
        IDDBColumn         = New ModelColumn (Of String) ("IDDB", Nothing)
        VALUEColumn        = New ModelColumn (Of String) ("VALUE", Nothing)
        VALUEFICColumn     = New ModelColumn (Of String) ("VALUEFIC", Nothing)
        VALUEQMODEColumn   = New ModelColumn (Of String) ("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn (Of String) ("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn      = New ModelColumn (Of String) ("VALUEDB", Nothing)
        ' AddColumns runs only once all thirteen fields are assigned, so no column is added while
        ' still Nothing, and InitClass follows once the column set is complete.
        AddColumns ()
        InitClass ()
      End Sub

      ''' <summary>
      ''' Constructor for a table that belongs to a LAND table. It builds the same columns in the
      ''' same order as the parameterless constructor, so any change to the column set has to be
      ''' made in both.
      ''' </summary>
      Public Sub New (ByVal parentTable As LANDView.LANDTable)
        MyBase.New ("BMERKIDBER", parentTable)

        ' PKEY is the only column created with isPKey set; InitRow writes each new row's
        ' RowIdentifier into the table's primary key column.
        PKEYColumn = New ModelColumn (Of String) ("PKEY", Nothing) With {.isPKey = True}
        REFPKEYColumn = New ModelColumn (Of String) ("REFPKEY", Nothing)
        IDXColumn = New ModelColumn (Of Integer) ("IDX", 0)
        IDColumn = New ModelColumn (Of String) ("ID", Nothing)
        IDFICColumn = New ModelColumn (Of String) ("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn (Of String) ("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn (Of String) ("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn (Of String) ("IDDB", Nothing)
        VALUEColumn = New ModelColumn (Of String) ("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn (Of String) ("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn (Of String) ("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn (Of String) ("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn (Of String) ("VALUEDB", Nothing)
        AddColumns ()
        InitClass ()
      End Sub

      ''' <summary>
      ''' Builds the copy through the parameterless constructor, so the new instance is created
      ''' without a parent LAND table before InitClone works on it.
      ''' </summary>
      Public Overrides Function Clone () As ObroFen.Data.ModelTable
        Return InitClone (New BMERKIDBERTable ())
      End Function


      ''' <summary>
      ''' Appends every column field in declaration order, PKEY first. It relies on being called
      ''' after the fields are set, which both constructors ensure.
      ''' </summary>
      Protected Sub AddColumns ()
        'Add all columns at once to update VersionStamp Only once
        Columns.Add (PKEYColumn)
        Columns.Add (REFPKEYColumn)
        Columns.Add (IDXColumn)
        Columns.Add (IDColumn)
        Columns.Add (IDFICColumn)
        Columns.Add (IDQMODEColumn)
        Columns.Add (IDINFOCONDPARAMColumn)
        Columns.Add (IDDBColumn)
        Columns.Add (VALUEColumn)
        Columns.Add (VALUEFICColumn)
        Columns.Add (VALUEQMODEColumn)
        Columns.Add (VALUEINFOCONDPARAMColumn)
        Columns.Add (VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the parent row's runtime type, and the first matching
      ''' branch wins. For example, Nothing gives New BMERKIDBERView(Me) and parentRelation is
      ''' ignored; a LANDRow falls to the third branch and gets a view tied to that row and
      ''' relation.
      ''' </summary>
      Public Overrides Function CreateView (ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If (parentRow Is Nothing) Then
          Return New BMERKIDBERView (Me)

        ElseIf (TypeOf parentRow Is LANDView.LANDRowView) Then
          ' The cast cannot fail here, because the TypeOf test just before it has matched the same
          ' type.
          Return New BMERKIDBERView (CType (parentRow, LANDView.LANDRowView), parentRelation)

        ElseIf (TypeOf parentRow Is LANDView.LANDTable.LANDRow) Then
          Return New BMERKIDBERView (CType (parentRow, LANDView.LANDTable.LANDRow), parentRelation)

        ElseIf (TypeOf parentRow Is BMERKIDBERView.BMERKIDBERRowView) Then
          Return New BMERKIDBERView (CType (parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)

        ElseIf (TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow) Then
          Return New BMERKIDBERView (CType (parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)

        Else
          ' Any parent row type not listed above is handed to the ModelTable implementation with
          ' the same relation and row.
          Return MyBase.CreateView (parentRelation, parentRow)

        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into its primary key column, so a new row carries a key
      ''' before any caller sees it; the same row object is returned.
      ''' </summary>
      Protected Overrides Function InitRow (ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Every row created through this method passes through InitRow, which means the key is
      ''' already set on the returned row.
      ''' </summary>
      Public Overrides Function NewRow () As ModelRowBase
        Return InitRow (New BMERKIDBERRow (Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BMERKIDBERTable.BMERKIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a dictionary table for code that branches on
      ''' PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DICTIONARY_TABLE
        End Get
      End Property
      ''' <summary>
      ''' Typed table row; Shadows hides any inherited member of the same name. Each property casts
      ''' _container to BMERKIDBERTable on every access and goes through that table's column field,
      ''' so a container of any other type makes CType throw InvalidCastException.
      ''' </summary>
      Public Shadows Class BMERKIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New (ByVal table As BMERKIDBERTable)
          MyBase.New (table)
        End Sub

        ''' <summary>
        ''' PKEY is the key column that InitRow fills with RowIdentifier; setting it here overwrites
        ''' that value.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).PKEYColumn, Value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).REFPKEYColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is read and written as Integer to match its column; every other property of this row
        ''' is a string.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, BMERKIDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(Of Integer)(CType(Me._container, BMERKIDBERTable).IDXColumn, Value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).IDColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).IDColumn, Value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).IDFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).IDFICColumn, Value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).IDQMODEColumn, Value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).IDINFOCONDPARAMColumn, Value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).IDDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).IDDBColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' The setter parameter is named newValue, unlike the others, but the behaviour is the
        ''' same: a single Set on the VALUE column.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).VALUEFICColumn, Value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, BMERKIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(Of String)(CType(Me._container, BMERKIDBERTable).VALUEDBColumn, Value)
          End Set
        End Property
      End Class 'BMERKIDBERRow
    End Class 'End Class BMERKIDBERTable

    ''' <summary>
    ''' Row view whose properties go through the view's columns rather than the table's, so their
    ''' names carry the BMERKIDBER_ prefix. Each access casts _container to BMERKIDBERView, and the
    ''' DisplayName attributes supply the labels that ComponentModel consumers such as grids show.
    ''' </summary>
    Public Class BMERKIDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The label drops the BMERKIDBER_ prefix, and most properties below do the same, showing
      ''' only the table column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")> Public Property BMERKIDBER_ID() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDFIC")> Public Property BMERKIDBER_IDFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDFICColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDQMODE")> Public Property BMERKIDBER_IDQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> Public Property BMERKIDBER_IDINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDDB")> Public Property BMERKIDBER_IDDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_IDDBColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as BMERKIDBER_DESC rather than VALUE, one of only two properties whose label does
      ''' not follow its column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("BMERKIDBER_DESC")> Public Property BMERKIDBER_VALUE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEFIC")> Public Property BMERKIDBER_VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEQMODE")> Public Property BMERKIDBER_VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn, Value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property BMERKIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB is shown under the plain label BMERKIDBER, the second label that differs from its
      ''' column name.
      ''' </summary>
      <System.ComponentModel.DisplayName("BMERKIDBER")> Public Property BMERKIDBER_VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(Of String)(CType(Me._container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn, Value)
        End Set
      End Property
    End Class 'End Class BMERKIDBERRowView

  End Class 'End Class BMERKIDBERView
#End Region

End Namespace
