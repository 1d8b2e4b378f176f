' Defines the storage table behind the RT_SEARCHABLEBER view: ten typed columns keyed by PKEY, a
' typed row class, and the factory methods for rows and views. Both constructors register the
' columns before InitClass, and Clone builds its copy through the parameterless constructor.
' NewRow passes each new RT_SEARCHABLEBERRow through InitRow, which seeds the key from the row's
' identifier. CreateView picks an RT_SEARCHABLEBERView constructor from the runtime type of the
' parent row.
Imports ObroFen

Namespace BaseTypes.PS.USERPSWD
  Partial Class RT_SEARCHABLEBERView
    Partial Public Class RT_SEARCHABLEBERTable
      Inherits Data.Specialized.ModelTable

      ''' <summary>
      ''' Per-instance fields; VB runs their initializers after MyBase.New returns, so they exist by
      ''' the time AddColumns adds them but not during the base constructor. PKEY is the one column
      ''' flagged IsPKey.
      ''' </summary>
      Public Readonly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public Readonly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public Readonly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")
      Public Readonly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE")
      Public Readonly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public Readonly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public Readonly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public Readonly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB")
      Public Readonly VALUE1Column As New Data.Generic.ModelColumn(Of String)("VALUE1")
      Public Readonly VALUE2Column As New Data.Generic.ModelColumn(Of String)("VALUE2")

      ''' <summary>
      ''' Protected and parameterless, with no parent table; Clone uses it to make the blank copy.
      ''' </summary>
      Protected Sub New()
        MyBase.New("RT_SEARCHABLEBER")
        Me.AddColumns()

        ' AddColumns runs before InitClass in both constructors, so the columns are already in
        ' Columns when InitClass runs.
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Binds the table to its USERPSWD parent table; the name passed to the base is the same
      ''' string the view's CreateColumns uses as its _tables key.
      ''' </summary>
      Public Sub New(ByVal parentTable As USERPSWDView.USERPSWDTable)
        MyBase.New("RT_SEARCHABLEBER", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' The fresh table given to InitClone comes from the parentless constructor, so it has its
        ' columns and InitClass setup but no parent table argument.
        Return Me.InitClone(New RT_SEARCHABLEBERTable)
      End Function

      Protected Sub AddColumns()
        ' Adding order sets the column order: PKEY, REFPKEY, IDX, then the seven value columns in
        ' the same order the view wraps them.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' The tag is set after the column is added. VALUE1 gets "GALBETO" and VALUE2 gets "QMODE",
        ' while the VALUEQMODE column itself gets no "ColFunction" tag.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                        ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

        ' With no parent row, the result is a view straight over this table. Each typed parent row
        ' goes to the view constructor for its type, together with the relation. For example, an
        ' RT_SEARCHABLEBERRow parent takes the last typed branch, so the table can sit under a row
        ' of its own kind.
        If parentRow Is Nothing Then
          Return New RT_SEARCHABLEBERView(Me)
        ElseIf TypeOf (parentRow) Is USERPSWDView.USERPSWDRowView Then
          Return New RT_SEARCHABLEBERView(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
          Return New RT_SEARCHABLEBERView(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
        ElseIf TypeOf (parentRow) Is RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView Then
          Return New RT_SEARCHABLEBERView(CType(parentRow, RT_SEARCHABLEBERView.RT_SEARCHABLEBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow Then
          Return New RT_SEARCHABLEBERView(CType(parentRow, RT_SEARCHABLEBERView.RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow), parentRelation)
        Else
          ' Any other row type, including rows of other tables, falls through to the base
          ' CreateView.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        ' Sets the primary key of every row made by NewRow to that row's RowIdentifier;
        ' PrimaryKeyColumn comes from the base table, and PKEY is the column declared with IsPKey.
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(RT_SEARCHABLEBERTable.RT_SEARCHABLEBERRow)
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.MultiReltab
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties pass the owning table's column fields to the inherited Get and
      ''' Set. The container must be an RT_SEARCHABLEBERTable or DirectCast throws
      ''' InvalidCastException.
      ''' </summary>
      Public Class RT_SEARCHABLEBERRow
        Inherits Data.ModelRow

        Public Sub New(ByVal table As RT_SEARCHABLEBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' PKEY already holds the row identifier when the row comes from NewRow; setting it
            ' overwrites that value.
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            ' IDX stays Integer end to end, matching IDXColumn's ModelColumn(Of Integer).
            Return Me.Get(Of Integer)(DirectCast(_container, RT_SEARCHABLEBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(Of Integer)(DirectCast(_container, RT_SEARCHABLEBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(Of String)(DirectCast(_container, RT_SEARCHABLEBERTable).VALUE2Column, value)
          End Set
        End Property
      End Class
    End Class
  End Class
End Namespace
