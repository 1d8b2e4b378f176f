' Defines a master-detail data model in which each WRAPWOFLST02 row is paired with a FEGRU detail
' row, linked by the detail's REFPKEY matching the master's PKEY. WRAPWOFLST02Table builds its
' columns, creates the FEGRU child table and then the relation between the two, and its CreateView
' picks a WRAPWOFLST02View constructor from the parent row's type. The view adds five FEGRU
' columns to the master's own, taken from the child table it finds under the name "FEGRU", and its
' row views expose them as string properties. On the typed master row, FEGRU_Row finds or creates
' the detail row, and FEGRU and FEGRU_DESC read and write that row's VALUEDB and VALUE fields.
Imports System.ComponentModel
Imports System.Diagnostics.CodeAnalysis
Imports System.Runtime.CompilerServices
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PO.WRAPWOFL

Partial Public Class WRAPWOFLST02View
  Inherits ObroFen.Data.Specialized.ModelView 


#Region "Column definitions"
  'Columns fromother tables merged into this view
  Protected _FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region " Constructors "
  ''' <summary>
  ''' Builds the view over the whole master table; CreateView uses this overload when no parent row
  ''' is given. All five overloads pass the same view name to the base.
  ''' </summary>
  Public Sub New(ByVal mt As WRAPWOFLST02Table)
    MyBase.New("WRAPWOFL_WRAPWOFLST02", mt)
  End Sub

  ''' <summary>
  ''' The four parent-row overloads differ only in the static type of the parent, so CreateView has
  ''' a match for each row kind it recognises; each forwards the row and relation unchanged to the
  ''' base.
  ''' </summary>
  Public Sub New(ByVal parentRow As WRAPWOFLView.WRAPWOFLRowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("WRAPWOFL_WRAPWOFLST02", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("WRAPWOFL_WRAPWOFLST02", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As WRAPWOFLST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("WRAPWOFL_WRAPWOFLST02", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As WRAPWOFLST02Table.WRAPWOFLST02Row, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("WRAPWOFL_WRAPWOFLST02", parentRow, relation)
  End Sub
#End Region

  ''' <summary>
  ''' Resolves the FEGRU table by name from _tables, so a table of that name must already exist when
  ''' this runs. Each merged column is named with the prefix FEGRU_ and wraps the child column with
  ''' the same suffix, e.g. FEGRU_VALUEDB wraps VALUEDB. Each one is stored in its field and added
  ''' to the view's columns, which is how the row view properties reach it.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim childTable As FEGRUTable = CType(_tables.Value("FEGRU"), FEGRUTable)
    _FEGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUE", childTable.VALUEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_FEGRU_VALUEColumn)
    _FEGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEFIC", childTable.VALUEFICColumn, Nothing, Nothing)
    MyBase.Columns.Add(_FEGRU_VALUEFICColumn)
    _FEGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEQMODE", childTable.VALUEQMODEColumn, Nothing, Nothing)
    MyBase.Columns.Add(_FEGRU_VALUEQMODEColumn)
    _FEGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    MyBase.Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
    _FEGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEDB", childTable.VALUEDBColumn, Nothing, Nothing)
    MyBase.Columns.Add(_FEGRU_VALUEDBColumn)
  End Sub

  ''' <summary>
  ''' Returns the field that CreateColumns sets, so it is Nothing until that method has run; the
  ''' same holds for the other four FEGRU_ column properties.
  ''' </summary>
  Public ReadOnly Property FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _FEGRU_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Wraps each inner row of the master table in a WRAPWOFLST02RowView; the cast requires the inner
  ''' row to be a WRAPWOFLST02Row, which is the type the table's NewRow produces.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New WRAPWOFLST02RowView(Me, CType(innerRow, WRAPWOFLST02Table.WRAPWOFLST02Row))
  End Function

  Public Overrides ReadOnly Property RowType As System.Type
    Get
      Return GetType(WRAPWOFLST02RowView)
    End Get
  End Property
  
#Region " Nested Classes"
  ''' <summary>
  ''' Master table of this model: it holds the WRAPWOFLST02 columns and owns the FEGRU detail table.
  ''' </summary>
  Public Class WRAPWOFLST02Table: Inherits ObroFen.Data.Specialized.ModelTable 

#Region "Column definitions"
    ''' <summary>
    ''' PKEY is the only column flagged as a primary key, and FEGRU rows point back to it through
    ''' their REFPKEY. IDX defaults to 0 and the string columns default to Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("PKEY", nothing) With{.IsPKey = True }
    Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("USERDATZUIDBER", nothing) 
    Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("USERDATAENIDBER", nothing) 
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("REFPKEY", nothing) 
    Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("REFPKEYMAIN", nothing) 
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(OF Integer) = New ObroFen.Data.Generic.ModelColumn(OF Integer)("IDX", 0)  

#End Region
    
#Region " Constructors "
    ''' <summary>
    ''' Bare constructor used by Clone: it adds the columns but creates neither the FEGRU child
    ''' table nor the relation.
    ''' </summary>
    Protected Sub New()
      MyBase.New("WRAPWOFLST02")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the WRAPWOFLST02Table class.
    ''' </summary>
    Public Sub New(Byval parentTable As WRAPWOFLView.WRAPWOFLTable)
      ' Order matters here. The columns must exist before the relation can name PKEY, and
      ' CreateChildTables must run before CreateRelation because the relation looks up REFPKEY on
      ' the table named FEGRU. InitClass runs last, once the table is fully built.
      MyBase.New("WRAPWOFLST02", parentTable)
      AddColumns()
      CreateChildTables()
      CreateRelation("WRAPWOFLST02_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)
      InitClass()
    End Sub

#End Region

    ''' <summary>
    ''' Hands a bare instance from the protected constructor to InitClone, so CreateChildTables and
    ''' CreateRelation are not run here.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New WRAPWOFLST02Table)
    End Function 

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(USERDATZUIDBERColumn)
      MyBase.Columns.Add(USERDATAENIDBERColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(REFPKEYMAINColumn)
      MyBase.Columns.Add(IDXColumn)

    End Sub

    ''' <summary>
    ''' Overridable so a derived table can create other children. The FEGRU table gets this table as
    ''' its parent and is not kept in a field; the code above and FEGRU_Row reach it by the name
    ''' FEGRU.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()

      Dim childTableFEGRU As New FEGRUTable(Me)
    End Sub

    ''' <summary>
    ''' Chooses the view by the runtime type of parentRow. No parent gives a view over the whole
    ''' table, each of the four recognised row kinds gets its matching constructor, and any other
    ''' row type falls through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      If (parentRow Is Nothing) Then
        Return New WRAPWOFLST02View(Me)
      Else
        If TypeOf (parentRow) Is WRAPWOFLView.WRAPWOFLRowView Then
          Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLView.WRAPWOFLRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow Then
          Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow), parentRelation)
        ElseIf TypeOf (parentRow) Is WRAPWOFLST02View.WRAPWOFLST02RowView Then
          Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLST02View.WRAPWOFLST02RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is WRAPWOFLST02Table.WRAPWOFLST02Row Then
          Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLST02Table.WRAPWOFLST02Row), parentRelation)
        End if
      End If
      ' Reached only when parentRow is set but matches none of the four tested types.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Sets the primary-key column to the row's own RowIdentifier, so every row made by NewRow
      ' starts with a key before any caller fills it.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result		
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(new WRAPWOFLST02Row(Me))
    End Function 

    Public Overrides  ReadOnly Property RowType as System.Type
      Get
        Return GetType(WRAPWOFLST02Row)
      End Get
    End Property

    ''' <summary>
    ''' MasterDetail marks this table as the side that owns detail rows; the FEGRU table reports
    ''' Detail instead.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.MasterDetail
      End Get
    End Property

    Public Class WRAPWOFLST02Row
	    Inherits ObroFen.Data.ModelRow


      Public Sub New(Table As WRAPWOFLST02Table)
	      MyBase.new(Table)
      End Sub 

#Region "Row properties"

      Public Property PKEY as String
        Get
          ' Every row property reads and writes through the owning table's column objects, found
          ' by casting _container to this row's table type.
          Return [Get](CType(_container, WRAPWOFLST02Table).PKEYColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, WRAPWOFLST02Table).PKEYColumn, Value)
        End Set
      End Property


      Public Property USERDATZUIDBER as String
        Get
          Return [Get](CType(_container, WRAPWOFLST02Table).USERDATZUIDBERColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, WRAPWOFLST02Table).USERDATZUIDBERColumn, Value)
        End Set
      End Property


      Public Property USERDATAENIDBER as String
        Get
          Return [Get](CType(_container, WRAPWOFLST02Table).USERDATAENIDBERColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, WRAPWOFLST02Table).USERDATAENIDBERColumn, Value)
        End Set
      End Property


      Public Property REFPKEY as String
        Get
          Return [Get](CType(_container, WRAPWOFLST02Table).REFPKEYColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, WRAPWOFLST02Table).REFPKEYColumn, Value)
        End Set
      End Property


      Public Property REFPKEYMAIN as String
        Get
          Return [Get](CType(_container, WRAPWOFLST02Table).REFPKEYMAINColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, WRAPWOFLST02Table).REFPKEYMAINColumn, Value)
        End Set
      End Property


      Public Property IDX as Integer
        Get
          Return [Get](CType(_container, WRAPWOFLST02Table).IDXColumn)
        End Get
        Set(Value as Integer)
          [Set](CType(_container, WRAPWOFLST02Table).IDXColumn, Value)
        End Set
      End Property


      ''' <summary>
      ''' Reading this property can change data. It looks up FEGRU rows whose REFPKEY equals this
      ''' row's PKEY and returns the first one; when none exists, it creates a row, links it and
      ''' adds it to the FEGRU table. For a row with PKEY "K1" and no detail, the first read adds a
      ''' FEGRU row with REFPKEY "K1", and later reads return that same row. If several rows share
      ''' the key, only the first one found is used.
      ''' </summary>
      Public ReadOnly Property FEGRU_Row As FEGRUTable.FEGRURow
        Get
          Dim nt As FEGRUTable = CType(GetSafeChildTableProperties("FEGRU"), FEGRUTable)
	
          Dim rows As  ObroFen.Data.Collections.ModelRowCollection = nt.IndexContainer.GetIndex(nt.REFPKEYColumn).Rows(PKEY)
          If rows.Count <> 0 Then
            Return CType(rows(0), FEGRUTable.FEGRURow)
          Else
		    Dim result As FEGRUTable.FEGRURow = CType(nt.NewRow(), FEGRUTable.FEGRURow)
		              
            ' The new detail key is a fresh GUID in "N" format, which is 32 hex digits with no
            ' hyphens.
            result.PKEY = System.Guid.NewGuid.ToString("N")
	        ' REFPKEY must equal this row's PKEY; otherwise the next lookup would not find this
	        ' row and would create another.
	        result.REFPKEY=PKEY 	   
  	        nt.AddRow(result)
            Return result
          End If
        End Get
      End Property

      ''' <summary>
      ''' Gets and sets the detail's VALUEDB. Both directions go through FEGRU_Row, so either one
      ''' can create the detail row. The setter writes only when CommonFunctions.Compare.String
      ''' reports a difference, and then copies the value into VALUE as well. With VALUEDB "A",
      ''' setting "A" changes nothing, while setting "B" makes both VALUEDB and VALUE "B".
      ''' </summary>
      Public Property FEGRU As String
        Get
          With FEGRU_Row
            Return .VALUEDB
          End With
        End Get
        Set(Value As String)
          With FEGRU_Row
            If Not CommonFunctions.Compare.String(.VALUEDB, Value) Then
            .VALUEDB = Value
              .VALUE = Value
            End If
          End With
        End Set
      End Property
      ''' <summary>
      ''' Returns the detail's VALUE field, which the FEGRU setter overwrites with the same value it
      ''' writes to VALUEDB.
      ''' </summary>
      Public ReadOnly Property FEGRU_DESC As String
        Get
          With FEGRU_Row
            Return .VALUE
          End With
        End Get
      End Property

#End Region

    End Class

  End Class

  ''' <summary>
  ''' Detail table whose rows point to a master row through REFPKEY. VALUEDB and VALUE back the
  ''' master row's FEGRU properties, and the view exposes all five VALUE columns. It creates no
  ''' child tables of its own.
  ''' </summary>
  Public Class FEGRUTable
      Inherits ObroFen.Data.Specialized.ModelTable 


#Region "Column definitions"
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("PKEY", nothing) With{.IsPKey = True }
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("REFPKEY", nothing) 
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(OF Integer) = New ObroFen.Data.Generic.ModelColumn(OF Integer)("IDX", 0)  
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("VALUE", nothing) 
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("VALUEFIC", nothing) 
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("VALUEQMODE", nothing) 
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("VALUEINFOCONDPARAM", nothing) 
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(OF String) = New ObroFen.Data.Generic.ModelColumn(OF String)("VALUEDB", nothing) 

#End Region
    
#Region " Constructors "
    ''' <summary>
    ''' Used by Clone; it differs from the public constructor only in that it attaches no parent
    ''' table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FEGRU")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the FEGRUTable class.
    ''' </summary>
    Public Sub New(Byval parentTable As WRAPWOFLST02Table)
      MyBase.New("FEGRU", parentTable)
      AddColumns()
      InitClass()
    End Sub

#End Region

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New FEGRUTable)
    End Function 

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Uses the same key setup as the master table: the primary-key column receives the row's
    ''' RowIdentifier.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result		
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(new FEGRURow(Me))
    End Function 

    Public Overrides  ReadOnly Property RowType as System.Type
      Get
        Return GetType(FEGRURow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Detail
      End Get
    End Property

    Public Class FEGRURow
	    Inherits ObroFen.Data.ModelRow


      Public Sub New(Table As FEGRUTable)
	      MyBase.new(Table)
      End Sub 

#Region "Row properties"

      Public Property PKEY as String
        Get
          Return [Get](CType(_container, FEGRUTable).PKEYColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, FEGRUTable).PKEYColumn, Value)
        End Set
      End Property


      Public Property REFPKEY as String
        Get
          Return [Get](CType(_container, FEGRUTable).REFPKEYColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, FEGRUTable).REFPKEYColumn, Value)
        End Set
      End Property


      Public Property IDX as Integer
        Get
          Return [Get](CType(_container, FEGRUTable).IDXColumn)
        End Get
        Set(Value as Integer)
          [Set](CType(_container, FEGRUTable).IDXColumn, Value)
        End Set
      End Property


      Public Property VALUE as String
        Get
          Return [Get](CType(_container, FEGRUTable).VALUEColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, FEGRUTable).VALUEColumn, Value)
        End Set
      End Property


      Public Property VALUEFIC as String
        Get
          Return [Get](CType(_container, FEGRUTable).VALUEFICColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, FEGRUTable).VALUEFICColumn, Value)
        End Set
      End Property


      Public Property VALUEQMODE as String
        Get
          Return [Get](CType(_container, FEGRUTable).VALUEQMODEColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, FEGRUTable).VALUEQMODEColumn, Value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM as String
        Get
          Return [Get](CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property


      Public Property VALUEDB as String
        Get
          Return [Get](CType(_container, FEGRUTable).VALUEDBColumn)
        End Get
        Set(Value as String)
          [Set](CType(_container, FEGRUTable).VALUEDBColumn, Value)
        End Set
      End Property

#End Region

    End Class

  End Class

#End Region

#Region "Row views"
  Partial  Public Class WRAPWOFLST02RowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' The display name is FEGRU_DESC rather than the property name, matching the master row's
    ''' FEGRU_DESC, which reads the same VALUE field.
    ''' </summary>
    <DisplayName("FEGRU_DESC")>
    Public Property FEGRU_VALUE As String
      Get
        ' Reads through the view's merged column, which wraps FEGRU's VALUE column rather than a
        ' column of the master table.
        Return [Get](CType(_container, WRAPWOFLST02View).FEGRU_VALUEColumn)
      End Get
      Set(Value As String)
        [Set](CType(_container, WRAPWOFLST02View).FEGRU_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("FEGRU_VALUEFIC")>
    Public Property FEGRU_VALUEFIC As String
      Get
        Return [Get](CType(_container, WRAPWOFLST02View).FEGRU_VALUEFICColumn)
      End Get
      Set(Value As String)
        [Set](CType(_container, WRAPWOFLST02View).FEGRU_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("FEGRU_VALUEQMODE")>
    Public Property FEGRU_VALUEQMODE As String
      Get
        Return [Get](CType(_container, WRAPWOFLST02View).FEGRU_VALUEQMODEColumn)
      End Get
      Set(Value As String)
        [Set](CType(_container, WRAPWOFLST02View).FEGRU_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("FEGRU_VALUEINFOCONDPARAM")>
    Public Property FEGRU_VALUEINFOCONDPARAM As String
      Get
        Return [Get](CType(_container, WRAPWOFLST02View).FEGRU_VALUEINFOCONDPARAMColumn)
      End Get
      Set(Value As String)
        [Set](CType(_container, WRAPWOFLST02View).FEGRU_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Shown as FEGRU, matching the master row's FEGRU property, which also reads VALUEDB.
    ''' </summary>
    <DisplayName("FEGRU")>
    Public Property FEGRU_VALUEDB As String
      Get
        Return [Get](CType(_container, WRAPWOFLST02View).FEGRU_VALUEDBColumn)
      End Get
      Set(Value As String)
        [Set](CType(_container, WRAPWOFLST02View).FEGRU_VALUEDBColumn, value)
      End Set
    End Property

  End Class
#End Region


End Class
End Namespace
