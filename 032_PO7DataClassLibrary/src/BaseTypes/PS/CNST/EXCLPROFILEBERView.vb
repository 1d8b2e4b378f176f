' Defines a table named "EXCLPROFILEBER" whose rows sit under CNSTST01 rows. It also defines a
' model view that exposes part of that table and a row view for reading it. EXCLPROFILEBERTable
' holds eight columns: a primary key, a parent reference key, an integer index and five string
' value columns, and it stores them in EXCLPROFILEBERRow objects. EXCLPROFILEBERView exposes only
' the five value columns, renamed with an "EXCLPROFILEBER_" prefix, and binds each one to its
' table column in CreateColumns. The table's CreateView chooses a view constructor from the
' runtime type of the parent row. The view's NewRow wraps an inner table row in an
' EXCLPROFILEBERRowView, whose properties read and write through the view's columns.
Imports System.ComponentModel
Imports PatConstants
Imports PatFunctionStrings
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports Data = ObroFen.Data

Namespace BaseTypes.PS.CNST

  Partial Public Class EXCLPROFILEBERView
    Inherits Data.Specialized.ModelView

    ''' <summary>
    ''' These five protected column fields stay Nothing until CreateColumns assigns them. The
    ''' matching public properties only return these fields, so reading them earlier yields Nothing.
    ''' </summary>
    Protected [_EXCLPROFILEBER_VALUEColumn] As Data.Generic.ModelColumn(Of String, String)
    Protected [_EXCLPROFILEBER_VALUEFICColumn] As Data.Generic.ModelColumn(Of String, String)
    Protected [_EXCLPROFILEBER_VALUEQMODEColumn] As Data.Generic.ModelColumn(Of String, String)
    Protected [_EXCLPROFILEBER_VALUEINFOCONDPARAMColumn] As Data.Generic.ModelColumn(Of String, String)
    Protected [_EXCLPROFILEBER_VALUEDBColumn] As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view directly over a table with no parent row. CreateView uses this constructor
    ''' when it receives no parent row. Every constructor passes the same view name
    ''' "CNSTST01_EXCLPROFILEBER" to the base.
    ''' </summary>
    Sub New(ByVal mt As EXCLPROFILEBERTable)
      MyBase.New("CNSTST01_EXCLPROFILEBER", mt)
    End Sub


    ''' <summary>
    ''' Builds a view under a CNSTST01 row view, handing the parent row and the relation to the base
    ''' constructor.
    ''' </summary>
    Sub New(ByVal parentRow As CNSTST01View.CNSTST01RowView, ByVal relation As ModelRelation)
      MyBase.New("CNSTST01_EXCLPROFILEBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Does the same as the constructor above, but for a plain CNSTST01 table row instead of its
    ''' row view.
    ''' </summary>
    Sub New(ByVal parentRow As CNSTST01View.CNSTST01Table.CNSTST01Row, ByVal relation As ModelRelation)
      MyBase.New("CNSTST01_EXCLPROFILEBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Accepts one of this file's own row views as the parent, so a view of this table can hang
    ''' under a row of the same table.
    ''' </summary>
    Sub New(ByVal parentRow As EXCLPROFILEBERRowView, ByVal relation As ModelRelation)
      MyBase.New("CNSTST01_EXCLPROFILEBER", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Does the same as the constructor above, but for an inner EXCLPROFILEBERRow.
    ''' </summary>
    Sub New(ByVal parentRow As EXCLPROFILEBERTable.EXCLPROFILEBERRow, ByVal relation As ModelRelation)
      MyBase.New("CNSTST01_EXCLPROFILEBER", parentRow, relation)
    End Sub


    Protected Overrides Sub CreateColumns()
      ' Looks up the table under the key "EXCLPROFILEBER", the same name the table passes to its
      ' base constructor. DirectCast throws InvalidCastException if that entry is some other table
      ' type.
      Dim tb As EXCLPROFILEBERTable = DirectCast(Me._tables.Value("EXCLPROFILEBER"), EXCLPROFILEBERTable)
      '-----------------------------------
      '-- Columns  ------------------- 
      '-----------------------------------
      _EXCLPROFILEBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("EXCLPROFILEBER_VALUE", tb.VALUEColumn, Nothing)
      ' Each view column gets a prefixed name and the matching table column as its source, with
      ' Nothing as the third argument. The order of the Add calls fixes the order of the columns
      ' in Columns.
      Columns.Add(_EXCLPROFILEBER_VALUEColumn)
      _EXCLPROFILEBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("EXCLPROFILEBER_VALUEFIC", tb.VALUEFICColumn, Nothing)
      Columns.Add(_EXCLPROFILEBER_VALUEFICColumn)
      _EXCLPROFILEBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("EXCLPROFILEBER_VALUEQMODE", tb.VALUEQMODEColumn, Nothing)
      Columns.Add(_EXCLPROFILEBER_VALUEQMODEColumn)
      _EXCLPROFILEBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("EXCLPROFILEBER_VALUEINFOCONDPARAM", tb.VALUEINFOCONDPARAMColumn, Nothing)
      Columns.Add(_EXCLPROFILEBER_VALUEINFOCONDPARAMColumn)
      _EXCLPROFILEBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("EXCLPROFILEBER_VALUEDB", tb.VALUEDBColumn, Nothing)
      Columns.Add(_EXCLPROFILEBER_VALUEDBColumn)
      '-----------------------------------
      '-- Expression Columns  ------------------- 
      '-----------------------------------
      '-----------------------------------
      '-- Custom Columns  ------------------- 
      '-----------------------------------
    End Sub

    '-----------------------------------
    '-- Columns  ------------------- 
    '-----------------------------------
    Public ReadOnly Property EXCLPROFILEBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _EXCLPROFILEBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property EXCLPROFILEBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _EXCLPROFILEBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property EXCLPROFILEBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _EXCLPROFILEBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property EXCLPROFILEBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _EXCLPROFILEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property EXCLPROFILEBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _EXCLPROFILEBER_VALUEDBColumn
      End Get
    End Property
    '-----------------------------------
    '-- Expression Columns  ------------------- 
    '-----------------------------------
    '-----------------------------------
    '-- Custom Columns  ------------------- 
    '-----------------------------------
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Wraps an inner row in this file's row view. An inner row from any other table type makes
      ' the DirectCast throw.
      Return New EXCLPROFILEBERRowView(Me, DirectCast(innerRow, EXCLPROFILEBERTable.EXCLPROFILEBERRow))
    End Function

    ''' <summary>
    ''' Reports the view row type. The table's own RowType reports the inner row type, so the two
    ''' properties deliberately differ.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(EXCLPROFILEBERRowView)
      End Get
    End Property

    ''' <summary> This class will create instances of Tables of type "EXCLPROFILEBER"</summary>
    Public Class EXCLPROFILEBERTable
      Inherits Data.Specialized.ModelTable

      ''' <summary>
      ''' This column is the only one flagged IsPKey. In VB these field initializers run after
      ''' MyBase.New and before the rest of each constructor body, so the columns already exist when
      ''' AddColumns runs.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the only non-string column, stored as Integer.
      ''' </summary>
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' This protected parameterless constructor gives no parent table. Clone uses it to create an
      ''' empty instance.
      ''' </summary>
      Protected Sub New()
        MyBase.New("EXCLPROFILEBER")
        ' Both constructors register the columns with AddColumns before calling InitClass.
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As CNSTST01View.CNSTST01Table)
        MyBase.New("EXCLPROFILEBER", parentTable)
        AddColumns()
        InitClass()
      End Sub


      Public Overrides Function Clone() As Data.ModelTable
        ' Creates an empty table through the protected constructor and lets the base InitClone
        ' fill it from this one. The new instance gets no parent table from its constructor.
        Return MyBase.InitClone(New EXCLPROFILEBERTable)
      End Function

      ''' <summary>
      ''' Adds all eight columns in a fixed order: key, parent reference key, index, then the five
      ''' value columns. The view later picks the value columns by field, not by position.
      ''' </summary>
      Protected Sub AddColumns()
        '-----------------------------------
        '-- Columns  ------------------- 
        '-----------------------------------
        Columns.Add([PKEYColumn])
        Columns.Add([REFPKEYColumn])
        Columns.Add([IDXColumn])
        Columns.Add([VALUEColumn])
        Columns.Add([VALUEFICColumn])
        Columns.Add([VALUEQMODEColumn])
        Columns.Add([VALUEINFOCONDPARAMColumn])
        Columns.Add([VALUEDBColumn])
        '-----------------------------------
        '-- Expression Columns  ------------------- 
        '-----------------------------------
        '-----------------------------------
        '-- Custom Columns  ------------------- 
        '-----------------------------------
      End Sub
      ''' <summary>
      ''' Picks a view constructor from the runtime type of parentRow, checking the types in the
      ''' order written. A parent of Nothing yields a root view; any type not listed goes to the
      ''' base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Data.ModelView
        If parentRow Is Nothing Then
          Return New EXCLPROFILEBERView(Me)
        ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01RowView Then
          Return New EXCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is CNSTST01View.CNSTST01Table.CNSTST01Row Then
          Return New EXCLPROFILEBERView(DirectCast(parentRow, CNSTST01View.CNSTST01Table.CNSTST01Row), parentRelation)
        ElseIf TypeOf parentRow Is EXCLPROFILEBERRowView Then
          Return New EXCLPROFILEBERView(DirectCast(parentRow, EXCLPROFILEBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is EXCLPROFILEBERTable.EXCLPROFILEBERRow Then
          Return New EXCLPROFILEBERView(DirectCast(parentRow, EXCLPROFILEBERTable.EXCLPROFILEBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        ' Copies the row's RowIdentifier into the primary key column, so a row created through
        ' NewRow already has a key value without the caller setting PKEY.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Creates a row bound to this table and always passes it through InitRow before returning
        ' it.
        Return InitRow(New EXCLPROFILEBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          '  Get the (inner) type (not the view type) for this ModelTable
          Return GetType(EXCLPROFILEBERTable.EXCLPROFILEBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Always reports enumTableKind.Simple for this table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Simple
        End Get
      End Property
      ''' <summary>
      ''' The inner row type for this table. Every property casts _container to EXCLPROFILEBERTable,
      ''' so a row held by another table type throws on access.
      ''' </summary>
      Public Class EXCLPROFILEBERRow
        Inherits Data.ModelRow

        Public Sub New(ByVal table As EXCLPROFILEBERTable)
          MyBase.New(table)
        End Sub

        '-----------------------------------
        '-- Columns  ------------------- 
        '-----------------------------------
        Public Property PKEY As String
          Get
            ' Reads the key through the table's PKEYColumn field, the same column InitRow fills
            ' with the row identifier.
            Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            ' REFPKEY and IDX exist only on the inner row; the view defines no columns for them,
            ' so EXCLPROFILEBERRowView cannot reach them.
            Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            ' Uses Get(Of Integer) to match the Integer type of IDXColumn.
            Return Me.[Get](Of Integer)(DirectCast(_container, EXCLPROFILEBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, EXCLPROFILEBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            ' VALUE is the table column that the view's EXCLPROFILEBER_VALUE column reads through.
            Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERTable).VALUEDBColumn, value)
          End Set
        End Property
        '-----------------------------------
        '-- Expression Columns  ------------------- 
        '-----------------------------------
      End Class
    End Class

    Partial Public Class EXCLPROFILEBERRowView
      Inherits ModelRowView


      '-----------------------------------
      '-- Columns  ------------------- 
      '-----------------------------------
      <DisplayName("EXCLPROFILEBER_DESC")>
      Public Property EXCLPROFILEBER_VALUE As String
        Get
          ' Reads through the view's column rather than the table column. The view column is bound
          ' to VALUE on the table, so this returns the same data as EXCLPROFILEBERRow.VALUE. The
          ' DisplayName above labels it "EXCLPROFILEBER_DESC".
          Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' The System.ComponentModel DisplayName attribute sets the label that property-based binding
      ''' and grids show. For this property it is the bare table column name.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property EXCLPROFILEBER_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("VALUEQMODE")>
      Public Property EXCLPROFILEBER_VALUEQMODE As String
        Get
          ' Casts _container to EXCLPROFILEBERView, so this row view only works inside that view
          ' type.
          Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property EXCLPROFILEBER_VALUEINFOCONDPARAM As String
        Get
          ' Maps to VALUEINFOCONDPARAM on the table through the view column built in
          ' CreateColumns.
          Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This DisplayName shows "EXCLPROFILEBER" rather than a name ending in DB, so a grid labels
      ''' this property with the table's name.
      ''' </summary>
      <DisplayName("EXCLPROFILEBER")>
      Public Property EXCLPROFILEBER_VALUEDB As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          ' Writes go through the view column into the table's VALUEDB column, so
          ' EXCLPROFILEBERRow.VALUEDB sees the new value.
          Me.[Set](Of String)(DirectCast(_container, EXCLPROFILEBERView).EXCLPROFILEBER_VALUEDBColumn, value)
        End Set
      End Property
      '-----------------------------------
      '-- Expression Columns  ------------------- 
      '-----------------------------------
      '-----------------------------------
      '-- Custom Columns  ------------------- 
      '-----------------------------------
    End Class

  End Class

End Namespace
