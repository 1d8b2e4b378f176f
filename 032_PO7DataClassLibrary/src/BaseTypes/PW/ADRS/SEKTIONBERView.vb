' Defines a typed view over the "SEKTIONBER" table together with its nested table, row and
' row-view classes. SEKTIONBERTable owns eight typed columns, and SEKTIONBERRow reads and writes
' them through that table. SEKTIONBERView exposes only the five VALUE columns, each under a
' "SEKTIONBER_"-prefixed name, and SEKTIONBERRowView reaches the data through those view columns.
' The table's CreateView picks a view constructor from the runtime type of the parent row. The
' view's NewRow wraps each inner row in a SEKTIONBERRowView.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.Data.SqlClient

Namespace BaseTypes.PW.ADRS
  Partial Public Class SEKTIONBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns stay Nothing until CreateColumns runs, so the matching public properties
    ''' also return Nothing before then.
    ''' </summary>
    Protected _SEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _SEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _SEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _SEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _SEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds an unparented view straight over the table; CreateView uses this constructor when it
    ''' receives no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As SEKTIONBERTable)
      MyBase.New("P5ADRS_SEKTIONBER", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub

    ''' <summary>
    ''' This overload and the three below differ only in the static type of the parent row, and each
    ''' casts it to ModelRowBase, so CreateView can call them once it has tested the runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_SEKTIONBER", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_SEKTIONBER", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As SEKTIONBERView.SEKTIONBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_SEKTIONBER", CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5ADRS_SEKTIONBER", CType(parentRow, ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' Looks up the table by the key "SEKTIONBER", the same name the table passes to its base
    ''' constructor, and casts it to SEKTIONBERTable. If that entry holds another table type, the
    ''' CType throws. PKEY, REFPKEY and IDX get no view column, so the view exposes only five of the
    ''' table's eight columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim MT As SEKTIONBERTable = CType(_tables("SEKTIONBER"), SEKTIONBERTable)

      ' Each view column pairs a prefixed name with its table column; for example, table column
      ' "VALUEFIC" surfaces in the view as "SEKTIONBER_VALUEFIC".
      Me._SEKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUE", MT.VALUEColumn)
      MyBase.Columns.Add(Me._SEKTIONBER_VALUEColumn)
      Me._SEKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEFIC", MT.VALUEFICColumn)
      MyBase.Columns.Add(Me._SEKTIONBER_VALUEFICColumn)
      Me._SEKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEQMODE", MT.VALUEQMODEColumn)
      MyBase.Columns.Add(Me._SEKTIONBER_VALUEQMODEColumn)
      Me._SEKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEINFOCONDPARAM", MT.VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(Me._SEKTIONBER_VALUEINFOCONDPARAMColumn)
      Me._SEKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEDB", MT.VALUEDBColumn)
      MyBase.Columns.Add(Me._SEKTIONBER_VALUEDBColumn)

    End Sub

    Public ReadOnly Property SEKTIONBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property SEKTIONBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property SEKTIONBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property SEKTIONBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property SEKTIONBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _SEKTIONBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Casts the inner row to SEKTIONBERRow, so an inner row of any other type raises
    ''' InvalidCastException instead of producing a row view.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New SEKTIONBERRowView(Me, CType(innerRow, SEKTIONBERTable.SEKTIONBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(SEKTIONBERRowView)
      End Get
    End Property

    Partial Public Class SEKTIONBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' VB runs these field initializers right after MyBase.New and before the rest of the
      ''' constructor body, so the columns already exist when AddColumns adds them. The second
      ''' argument is Nothing for each String column and 0 for IDX, and only PKEY is flagged with
      ''' IsPKey.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless and protected, so code outside this class and its subclasses cannot call it;
      ''' Clone uses it. Columns are registered before InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("SEKTIONBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The constructor for a table attached to a P5ADRS parent table; it uses the same column
      ''' setup as the protected constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
        MyBase.New("SEKTIONBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone is built with the parent-less constructor and receives only Expressions and
      ''' ExtendedProperties; nothing in this method copies rows or the parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim MT As ObroFen.Data.ModelTable = New SEKTIONBERTable()

        Me.Expressions.CopyTo(MT.Expressions)
        Me.ExtendedProperties.CopyTo(MT.ExtendedProperties)

        Return MT
      End Function

      ''' <summary>
      ''' Adds the three key and index columns first and then the five VALUE columns; each
      ''' constructor calls this once.
      ''' </summary>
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
      ''' Returns an unparented view when parentRow is Nothing. Otherwise it tests four parent types
      ''' in order, and the first match decides the constructor. For example, a SEKTIONBERRow parent
      ''' reaches the last typed branch. Any other parent type falls back to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        If (parentRow Is Nothing) Then
          Return New SEKTIONBERView(Me)
        ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSRowView) Then
          Return New SEKTIONBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is P5ADRSView.P5ADRSTable.P5ADRSRow) Then
          Return New SEKTIONBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
        ElseIf (TypeOf (parentRow) Is SEKTIONBERView.SEKTIONBERRowView) Then
          Return New SEKTIONBERView(CType(parentRow, SEKTIONBERView.SEKTIONBERRowView), parentRelation)
        ElseIf (TypeOf (parentRow) Is SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow) Then
          Return New SEKTIONBERView(CType(parentRow, SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so each row created through
      ''' NewRow carries a key without the caller setting one.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Every row from this method passes through InitRow before the caller sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New SEKTIONBERRow(Me))
      End Function


      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(SEKTIONBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the table kind as enumTableKind.P5R.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.P5R
        End Get
      End Property

      ''' <summary>
      ''' Each property casts _container to SEKTIONBERTable on every access. The constructor accepts
      ''' only a SEKTIONBERTable, which keeps that cast valid.
      ''' </summary>
      Public Class SEKTIONBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As SEKTIONBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.[Get](Of String)(CType(_container, SEKTIONBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.[Set](Of String)(CType(_container, SEKTIONBERTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](Of String)(CType(_container, SEKTIONBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.[Set](Of String)(CType(_container, SEKTIONBERTable).REFPKEYColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only non-String column; its column was declared with 0 as the second
        ''' argument, where the String columns use Nothing.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, SEKTIONBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.[Set](Of Integer)(CType(_container, SEKTIONBERTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](Of String)(CType(_container, SEKTIONBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.[Set](Of String)(CType(_container, SEKTIONBERTable).VALUEColumn, Value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](Of String)(CType(_container, SEKTIONBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.[Set](Of String)(CType(_container, SEKTIONBERTable).VALUEFICColumn, Value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](Of String)(CType(_container, SEKTIONBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.[Set](Of String)(CType(_container, SEKTIONBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](Of String)(CType(_container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.[Set](Of String)(CType(_container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.[Get](Of String)(CType(_container, SEKTIONBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.[Set](Of String)(CType(_container, SEKTIONBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class 'SEKTIONBERRow 

    End Class 'SEKTIONBERTable

    Partial Public Class SEKTIONBERRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The DisplayName labels do not always match the property names: SEKTIONBER_VALUE is
      ''' labelled "SEKTIONBER_DESC", and SEKTIONBER_VALUEDB is labelled "SEKTIONBER". Each accessor
      ''' casts _container to SEKTIONBERView and goes through a view column, which CreateColumns
      ''' linked to the table column of the same suffix.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("SEKTIONBER_DESC")>
      Public Property SEKTIONBER_VALUE() As String
        Get
          Return Me.[Get](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.[Set](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property SEKTIONBER_VALUEFIC() As String
        Get
          Return Me.[Get](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.[Set](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property SEKTIONBER_VALUEQMODE() As String
        Get
          Return Me.[Get](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.[Set](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn, Value)
        End Set
      End Property
      <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property SEKTIONBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.[Get](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.[Set](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' The DisplayName here is the bare table name, "SEKTIONBER", while the property is
      ''' SEKTIONBER_VALUEDB and maps to the table's VALUEDB column.
      ''' </summary>
      <Global.System.ComponentModel.DisplayName("SEKTIONBER")>
      Public Property SEKTIONBER_VALUEDB() As String
        Get
          Return Me.[Get](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.[Set](Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn, Value)
        End Set
      End Property
    End Class

  End Class 'SEKTIONBERView
End Namespace
