' Defines a typed data model for ADRSIDBER records in four classes: a table, its typed row, a view
' over the table, and that view's row view. ADRSIDBERTable declares thirteen columns. Its NewRow
' builds an ADRSIDBERRow and fills the primary key from the row identifier before returning it.
' CreateView chooses an ADRSIDBERView constructor from the runtime type of the parent row, which
' may be a P5AKTE row or another ADRSIDBER row. The view's CreateColumns wraps ten of the table
' columns as ADRSIDBER_-prefixed view columns, and its NewRow wraps each table row in an
' ADRSIDBERRowView. The row view's properties read and write through those view columns, so PKEY,
' REFPKEY and IDX are reachable only through the table's own typed row.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Utility


Namespace BaseTypes.PW.AKTE

  Partial Public Class ADRSIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Constructors "

    ''' <summary>
    ''' Builds an unparented view over the whole table, which CreateView uses when no parent row is
    ''' given. Every constructor passes the same view name, P5AKTE_ADRSIDBER, whatever the parent.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSIDBERTable)
      MyBase.New("P5AKTE_ADRSIDBER", mt)

    End Sub

    ''' <summary>
    ''' Builds a view linked through the given relation to one P5AKTE row view. This constructor and
    ''' the next three differ only in the parent type, and CreateView picks among them with TypeOf
    ''' tests.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but takes the underlying P5AKTE table row instead of its
    ''' row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Takes an ADRSIDBER row view as the parent, so an ADRSIDBER view can hang below another
    ''' ADRSIDBER row through the relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)

    End Sub

    ''' <summary>
    ''' Raw table-row counterpart of the previous constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_ADRSIDBER", parentRow, relation)

    End Sub

#End Region ' Constructors 

#Region " CreateColumns "

    ''' <summary>
    ''' Wraps the exposed table columns in view columns named with an ADRSIDBER_ prefix. Each one is
    ''' stored in the protected field that the matching row-view property reads through its
    ''' accessor. Only ten of the table's thirteen columns are wrapped; PKEY, REFPKEY and IDX get no
    ''' view column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Fetches the source table under the key ADRSIDBER, the same name the table constructors
      ' pass to their base. If that entry is another table type, the CType throws
      ' InvalidCastException.
      Dim mt As ADRSIDBERTable = CType(_tables("ADRSIDBER"), ADRSIDBERTable)

      ' Each field assignment is followed by adding that same object to Columns, so the field and
      ' the collection entry are one instance. The order of the adds sets the order in Columns:
      ' the ID group first, then the VALUE group.
      _ADRSIDBER_IDColumn = New ModelColumn(Of String, String)("ADRSIDBER_ID", mt.IDColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_IDColumn)
      _ADRSIDBER_IDFICColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDFIC", mt.IDFICColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_IDFICColumn)
      _ADRSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDQMODE", mt.IDQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_IDQMODEColumn)
      _ADRSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDINFOCONDPARAM", mt.IDINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_IDINFOCONDPARAMColumn)
      _ADRSIDBER_IDDBColumn = New ModelColumn(Of String, String)("ADRSIDBER_IDDB", mt.IDDBColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_IDDBColumn)
      ' The VALUE group mirrors the ID group column for column: base, FIC, QMODE, INFOCONDPARAM
      ' and DB.
      _ADRSIDBER_VALUEColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_VALUEColumn)
      _ADRSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_VALUEFICColumn)
      _ADRSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_VALUEQMODEColumn)
      _ADRSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_VALUEINFOCONDPARAMColumn)
      _ADRSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSIDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_ADRSIDBER_VALUEDBColumn)

    End Sub

#End Region ' CreateColumns 

#Region " Columns "

    ''' <summary>
    ''' Protected backing field assigned in CreateColumns. The read-only accessor below hands it to
    ''' ADRSIDBERRowView.ADRSIDBER_ID, which uses it for both get and set.
    ''' </summary>
    Protected _ADRSIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: IDColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_IDColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDColumn
      End Get
    End Property
    ''' <summary>
    ''' Every field from here on follows the same pattern: it is assigned once in CreateColumns and
    ''' read by the like-named ADRSIDBERRowView property.
    ''' </summary>
    Protected _ADRSIDBER_IDFICColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: IDFICColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_IDFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDFICColumn
      End Get
    End Property
    Protected _ADRSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: IDQMODEColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDQMODEColumn
      End Get
    End Property
    Protected _ADRSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: IDINFOCONDPARAMColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Protected _ADRSIDBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: IDDBColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_IDDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_IDDBColumn
      End Get
    End Property
    Protected _ADRSIDBER_VALUEColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: VALUEColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEColumn
      End Get
    End Property
    Protected _ADRSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: VALUEFICColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEFICColumn
      End Get
    End Property
    Protected _ADRSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: VALUEQMODEColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEQMODEColumn
      End Get
    End Property
    Protected _ADRSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: VALUEINFOCONDPARAMColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    ''' <summary>
    ''' Last wrapped column. Adding another one needs a field and accessor here, a pair of lines in
    ''' CreateColumns, and a property in ADRSIDBERRowView.
    ''' </summary>
    Protected _ADRSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <remarks>Auto-generated: System.String typed accessor for column: VALUEDBColumn.</remarks>
    Public ReadOnly Property ADRSIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSIDBER_VALUEDBColumn
      End Get
    End Property

#End Region ' Columns 

#Region " NewCustom "

    ''' <summary>
    ''' Wraps a table row in a typed row view bound to this view. innerRow must be an ADRSIDBERRow;
    ''' any other row type makes the CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New ADRSIDBERView.ADRSIDBERRowView(Me, CType(innerRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type that NewRow creates, so this property and NewRow must change
    ''' together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Global.System.Type
      Get
        Return GetType(ADRSIDBERView.ADRSIDBERRowView)
      End Get
    End Property

#End Region ' NewCustom

#Region " SubClasses "

#Region " ADRSIDBERTable "

    Partial Public Class ADRSIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region " Constructors "

      ''' <summary>
      ''' Protected parameterless constructor, reached from Clone. It names the table ADRSIDBER with
      ''' no parent table and does not set CodeGen_IgnoreDefProps itself.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSIDBER")

        ' VB runs the field initializers for the column declarations after MyBase.New returns, so
        ' the column objects already exist here. AddColumns runs before InitClass in both
        ' constructors.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Public constructor that attaches the table to a P5AKTE parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("ADRSIDBER", parentTable)

        ' Set before AddColumns and InitClass, so the flag is already in ExtendedProperties while
        ' they run.
        ExtendedProperties("CodeGen_IgnoreDefProps") = True

        AddColumns()
        InitClass()
      End Sub

#End Region ' Constructors 

#Region " CreateColumns "

      ''' <summary>
      ''' Returns a new table built by the parameterless constructor, so it has the same thirteen
      ''' columns, plus copies of this table's Expressions and ExtendedProperties. Rows are not
      ''' copied here, and no parent table is passed on. CodeGen_IgnoreDefProps still reaches the
      ''' clone through the ExtendedProperties copy.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim mt As ADRSIDBERTable = New ADRSIDBERTable
        Expressions.CopyTo(mt.Expressions)
        ExtendedProperties.CopyTo(mt.ExtendedProperties)

        Return mt
      End Function


      ''' <summary>
      ''' Registers the thirteen column fields in Columns in a fixed order: PKEY, REFPKEY and IDX
      ''' first, then the five ID columns, then the five VALUE columns. Both constructors call it
      ''' once. A new column field needs a line here, and a wrapper in the view's CreateColumns if
      ''' the view should expose it.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.IDColumn)
        Columns.Add(Me.IDFICColumn)
        Columns.Add(Me.IDQMODEColumn)
        Columns.Add(Me.IDINFOCONDPARAMColumn)
        Columns.Add(Me.IDDBColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)

      End Sub

#End Region ' CreateColumns 

#Region " Columns "

      ''' <summary>
      ''' Represents the column mapped to the DB column 'PKEY'.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Represents the column mapped to the DB column 'REFPKEY'.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'IDX'.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = _
                    New ModelColumn(Of Int32)("IDX", 0)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'ID'.
      ''' </summary>
      Public ReadOnly IDColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("ID", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'IDFIC'.
      ''' </summary>
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("IDFIC", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'IDQMODE'.
      ''' </summary>
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("IDQMODE", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'IDINFOCONDPARAM'.
      ''' </summary>
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'IDDB'.
      ''' </summary>
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("IDDB", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'VALUE'.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUE", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'VALUEFIC'.
      ''' </summary>
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEFIC", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'VALUEQMODE'.
      ''' </summary>
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEQMODE", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'VALUEINFOCONDPARAM'.
      ''' </summary>
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' Represents the column mapped to the DB column 'VALUEDB'.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                    New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region ' Columns 

#Region " CreateView "

      ''' <summary>
      ''' Chooses the view from the runtime type of parentRow. Nothing gives an unparented view and
      ''' ignores parentRelation. A P5AKTE row view or row, or an ADRSIDBER row view or row, gives a
      ''' view tied to parentRelation. For example, passing a P5AKTERow fails the first two tests
      ''' and takes the third branch.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim view As ObroFen.Data.ModelView

        If (parentRow Is Nothing) Then
          view = New ADRSIDBERView(Me)
        ElseIf (TypeOf (parentRow) Is P5AKTEView.P5AKTERowView) Then
          view = New ADRSIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow) Then
          view = New ADRSIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf (TypeOf (parentRow) Is ADRSIDBERView.ADRSIDBERRowView) Then
          view = New ADRSIDBERView(CType(parentRow, ADRSIDBERView.ADRSIDBERRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow) Then
          view = New ADRSIDBERView(CType(parentRow, ADRSIDBERView.ADRSIDBERTable.ADRSIDBERRow), parentRelation)
        Else
          ' Parent types not matched above go to the base ModelView.CreateView.
          view = MyBase.CreateView(parentRelation, parentRow)
        End If

        Return view
      End Function

#End Region ' CreateView 


#Region "InitRow "

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary-key column, and PKEYColumn is the only
      ''' column here flagged IsPKey. Every row made by NewRow therefore starts with a key instead
      ''' of the Nothing given to PKEY's declaration. The same row object is returned.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#End Region ' InitRow

#Region " NewRow "

      ''' <summary>
      ''' Passes the new row through InitRow before returning it, so the key is already set when a
      ''' caller first sees the row.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRSIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Global.System.Type
        Get
          Return GetType(ADRSIDBERTable.ADRSIDBERRow)
        End Get
      End Property


#End Region ' NewRow 

#Region " TableKind "

      ''' <summary>
      ''' Classifies the table as Basic for code that branches on PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Basic
        End Get
      End Property

#End Region ' TableKind 

#Region " TypedModelRow "

      ''' <summary>
      ''' Typed row whose properties read and write cells through the owning table's column fields.
      ''' Every accessor casts _container to ADRSIDBERTable, so the row works only while it belongs
      ''' to that table type; any other container makes the cast throw.
      ''' </summary>
      Public Class ADRSIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' NewRow passes the creating table here, and that table becomes the _container the
        ''' accessors cast.
        ''' </summary>
        Public Sub New(ByVal table As ADRSIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <remarks>Table column: PKEY</remarks>
        Public Property PKEY() As String
          Get
            ' InitRow has already filled PKEY from the row identifier at creation, so writing
            ' through this setter replaces that key.
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: REFPKEY</remarks>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: IDX</remarks>
        Public Property IDX() As Int32
          Get
            ' IDX is the only Int32 column. Its accessors use Get(Of Int32) and Set(Of Int32) to
            ' match the column's declared type, while all the other accessors use String.
            Return Me.Get(Of Int32)(CType(Me._container, ADRSIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(Of Int32)(CType(Me._container, ADRSIDBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: ID</remarks>
        Public Property ID() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).IDColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: IDFIC</remarks>
        Public Property IDFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).IDFICColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: IDQMODE</remarks>
        Public Property IDQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: IDINFOCONDPARAM</remarks>
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: IDDB</remarks>
        Public Property IDDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).IDDBColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: VALUE</remarks>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            ' VB names are case-insensitive, yet inside this setter value means the parameter and
            ' not the VALUE property. The write therefore stores the argument and does not call
            ' the property again.
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).VALUEColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: VALUEFIC</remarks>
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: VALUEQMODE</remarks>
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: VALUEINFOCONDPARAM</remarks>
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <remarks>Table column: VALUEDB</remarks>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(CType(Me._container, ADRSIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(CType(Me._container, ADRSIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

#End Region ' TypedModelRow 

    End Class

#End Region ' ADRSIDBERTable 

#Region " ADRSIDBERRowView "

    Partial Public Class ADRSIDBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The DisplayName attribute gives the label that System.ComponentModel-based binding and
      ''' property grids show instead of the property name. The get and set go through the view
      ''' column that CreateColumns built over the table's ID column.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")> _
      Public Property ADRSIDBER_ID() As String
        Get
          ' Every property of this class casts _container to ADRSIDBERView, so the row view must
          ' belong to that view type or the cast throws InvalidCastException.
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFIC")> _
      Public Property ADRSIDBER_IDFIC() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")> _
      Public Property ADRSIDBER_IDQMODE() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
      Public Property ADRSIDBER_IDINFOCONDPARAM() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")> _
      Public Property ADRSIDBER_IDDB() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display label here is ADRSIDBER_DESC, not VALUE, so bound controls list this column
      ''' under that name.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSIDBER_DESC")> _
      Public Property ADRSIDBER_VALUE() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")> _
      Public Property ADRSIDBER_VALUEFIC() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")> _
      Public Property ADRSIDBER_VALUEQMODE() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
      Public Property ADRSIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display label here is ADRSIDBER, not VALUEDB, so code that finds a property by its
      ''' display name must use that label.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADRSIDBER")> _
      Public Property ADRSIDBER_VALUEDB() As String
        Get
          Return MyBase.Get(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(Of String)(CType(Me._container, ADRSIDBERView).ADRSIDBER_VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region ' ADRSIDBERRowView 

#End Region ' SubClasses 


  End Class

End Namespace
