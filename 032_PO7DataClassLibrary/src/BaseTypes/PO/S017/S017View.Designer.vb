Option Explicit On
Option Strict On
Option Infer Off

Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports ObroFen.Schemas

Namespace BaseTypes.PO.S017

  '''<summary>
  '''<para>View: S017View for table  S017</para>
  '''</summary>
  Partial Public Class S017View
    Inherits ObroFen.Data.Specialized.ModelView

    Protected _S017_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _S017_CAPTIONDATEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _S017_CAPTIONREFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _S017_CAPTIONREFDATEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _S017_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _S017_TOOLTIPTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _S017_WITHDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
    Protected _S017_WITHREFERENCEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
    Protected _AEQUIVALENTTO_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _AEQUIVALENTTO_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    Public Sub New(ByVal document As S017Document)
      Me.New(New S017Table(document))
    End Sub

    Public Sub New(ByVal mt As S017Table)
      MyBase.New("S017", mt)
    End Sub

    Public Sub New(ByVal parentRow As S017RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("S017", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As S017Table.S017Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("S017", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()

      Dim S017Table As S017Table = CType((Me._tables.Value("S017")), S017Table)
      Dim AEQUIVALENTTOTable As AEQUIVALENTTOTable = CType((Me._tables.Value("AEQUIVALENTTO")), AEQUIVALENTTOTable)

      _S017_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S017_BEZEICHNUNG", S017Table.BEZEICHNUNGColumn, Nothing)
      Me.Columns.Add(_S017_BEZEICHNUNGColumn)

      _S017_CAPTIONDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S017_CAPTIONDATE", S017Table.CAPTIONDATEColumn, Nothing)
      Me.Columns.Add(_S017_CAPTIONDATEColumn)

      _S017_CAPTIONREFColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S017_CAPTIONREF", S017Table.CAPTIONREFColumn, Nothing)
      Me.Columns.Add(_S017_CAPTIONREFColumn)

      _S017_CAPTIONREFDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S017_CAPTIONREFDATE", S017Table.CAPTIONREFDATEColumn, Nothing)
      Me.Columns.Add(_S017_CAPTIONREFDATEColumn)

      _S017_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S017_PKEY", S017Table.PKEYColumn, Nothing)
      Me.Columns.Add(_S017_PKEYColumn)

      _S017_TOOLTIPTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S017_TOOLTIPTEXT", S017Table.TOOLTIPTEXTColumn, Nothing)
      Me.Columns.Add(_S017_TOOLTIPTEXTColumn)

      _S017_WITHDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("S017_WITHDATE", S017Table.WITHDATEColumn, Nothing)
      Me.Columns.Add(_S017_WITHDATEColumn)

      _S017_WITHREFERENCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("S017_WITHREFERENCE", S017Table.WITHREFERENCEColumn, Nothing)
      Me.Columns.Add(_S017_WITHREFERENCEColumn)

      _AEQUIVALENTTO_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUE", AEQUIVALENTTOTable.VALUEColumn, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUEColumn)

      _AEQUIVALENTTO_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUE1", AEQUIVALENTTOTable.VALUE1Column, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUE1Column)

      _AEQUIVALENTTO_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUE2", AEQUIVALENTTOTable.VALUE2Column, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUE2Column)

      _AEQUIVALENTTO_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUE3", AEQUIVALENTTOTable.VALUE3Column, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUE3Column)

      _AEQUIVALENTTO_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUE4", AEQUIVALENTTOTable.VALUE4Column, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUE4Column)

      _AEQUIVALENTTO_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUE5", AEQUIVALENTTOTable.VALUE5Column, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUE5Column)

      _AEQUIVALENTTO_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUEDB", AEQUIVALENTTOTable.VALUEDBColumn, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUEDBColumn)

      _AEQUIVALENTTO_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUEFIC", AEQUIVALENTTOTable.VALUEFICColumn, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUEFICColumn)

      _AEQUIVALENTTO_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUEINFOCONDPARAM", AEQUIVALENTTOTable.VALUEINFOCONDPARAMColumn, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUEINFOCONDPARAMColumn)

      _AEQUIVALENTTO_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AEQUIVALENTTO_VALUEQMODE", AEQUIVALENTTOTable.VALUEQMODEColumn, Nothing)
      Me.Columns.Add(_AEQUIVALENTTO_VALUEQMODEColumn)

    End Sub

    Public ReadOnly Property S017_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._S017_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property S017_CAPTIONDATEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._S017_CAPTIONDATEColumn
      End Get
    End Property

    Public ReadOnly Property S017_CAPTIONREFColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._S017_CAPTIONREFColumn
      End Get
    End Property

    Public ReadOnly Property S017_CAPTIONREFDATEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._S017_CAPTIONREFDATEColumn
      End Get
    End Property

    Public ReadOnly Property S017_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._S017_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property S017_TOOLTIPTEXTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._S017_TOOLTIPTEXTColumn
      End Get
    End Property

    Public ReadOnly Property S017_WITHDATEColumn() As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
      Get
        Return Me._S017_WITHDATEColumn
      End Get
    End Property

    Public ReadOnly Property S017_WITHREFERENCEColumn() As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
      Get
        Return Me._S017_WITHREFERENCEColumn
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUE2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUE3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUE4Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUE5Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AEQUIVALENTTO_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return Me._AEQUIVALENTTO_VALUEQMODEColumn
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New S017RowView(Me, CType(innerRow, S017Table.S017Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(S017View.S017RowView)
      End Get
    End Property

    ''' <summary>
    ''' <para>Data table S017</para>
    ''' </summary>
    Public Class S017Table
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly TOOLTIPTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly CAPTIONREFColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly CAPTIONDATEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly CAPTIONREFDATEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly WITHREFERENCEColumn As ObroFen.Data.Generic.ModelColumn(Of Short)
      Public ReadOnly WITHDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Short)

      Protected Sub New()
        MyBase.New("S017")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Me.TOOLTIPTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TOOLTIPTEXT", Nothing)
        Me.CAPTIONREFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTIONREF", Nothing)
        Me.CAPTIONDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTIONDATE", Nothing)
        Me.CAPTIONREFDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTIONREFDATE", Nothing)
        Me.WITHREFERENCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("WITHREFERENCE", Nothing)
        Me.WITHDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("WITHDATE", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      Public Sub New(ByVal document As S017Document)
        MyBase.New("S017", document)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Me.TOOLTIPTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TOOLTIPTEXT", Nothing)
        Me.CAPTIONREFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTIONREF", Nothing)
        Me.CAPTIONDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTIONDATE", Nothing)
        Me.CAPTIONREFDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTIONREFDATE", Nothing)
        Me.WITHREFERENCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("WITHREFERENCE", Nothing)
        Me.WITHDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("WITHDATE", Nothing)
        Me.AddColumns()
        Me.CreateChildTables()
        Me.CreateRelation("S017_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        Me.CreateRelation("S017_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        Me.CreateRelation("S017_AEQUIVALENTTO", Me.Columns.Column("PKEY"), Me.Column("AEQUIVALENTTO", "REFPKEY"), True)
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New S017Table)
      End Function

      Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.BEZEICHNUNGColumn)
        Columns.Add(Me.TOOLTIPTEXTColumn)
        Columns.Add(Me.CAPTIONREFColumn)
        Columns.Add(Me.CAPTIONDATEColumn)
        Columns.Add(Me.CAPTIONREFDATEColumn)
        Columns.Add(Me.WITHREFERENCEColumn)
        Columns.Add(Me.WITHDATEColumn)
      End Sub

      Protected Overridable Sub CreateChildTables()
        Dim USERDATZUIDBERTable As New S017View.USERDATZUIDBERTable(Me)
        Dim USERDATAENIDBERTable As New S017View.USERDATAENIDBERTable(Me)
        Dim AEQUIVALENTTOTable As New S017View.AEQUIVALENTTOTable(Me)
      End Sub

      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New S017View(Me)
      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue

        Return result

      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New S017Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(S017Table.S017Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.tabNormal
        End Get
      End Property

      ''' <summary>
      ''' <para>Table S017 row</para>
      ''' </summary>
      Public Class S017Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As S017Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(Me._container, S017Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, S017Table).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return Me.[Get](CType(Me._container, S017Table).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, S017Table).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property TOOLTIPTEXT() As String
          Get
            Return Me.[Get](CType(Me._container, S017Table).TOOLTIPTEXTColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, S017Table).TOOLTIPTEXTColumn, value)
          End Set
        End Property

        Public Property CAPTIONREF() As String
          Get
            Return Me.[Get](CType(Me._container, S017Table).CAPTIONREFColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, S017Table).CAPTIONREFColumn, value)
          End Set
        End Property

        Public Property CAPTIONDATE() As String
          Get
            Return Me.[Get](CType(Me._container, S017Table).CAPTIONDATEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, S017Table).CAPTIONDATEColumn, value)
          End Set
        End Property

        Public Property CAPTIONREFDATE() As String
          Get
            Return Me.[Get](CType(Me._container, S017Table).CAPTIONREFDATEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, S017Table).CAPTIONREFDATEColumn, value)
          End Set
        End Property

        Public Property WITHREFERENCE() As Short
          Get
            Return Me.[Get](CType(Me._container, S017Table).WITHREFERENCEColumn)
          End Get
          Set(ByVal value As Short)
            Me.[Set](CType(Me._container, S017Table).WITHREFERENCEColumn, value)
          End Set
        End Property

        Public Property WITHDATE() As Short
          Get
            Return Me.[Get](CType(Me._container, S017Table).WITHDATEColumn)
          End Get
          Set(ByVal value As Short)
            Me.[Set](CType(Me._container, S017Table).WITHDATEColumn, value)
          End Set
        End Property

        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim table As USERDATZUIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
            If (rows.Count = 0) Then
              result = CType(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              table.AddRow(result)
            Else
              result = CType(rows(0), S017View.USERDATZUIDBERTable.USERDATZUIDBERRow)
            End If
            Return result
          End Get
        End Property

        Public Property Author() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATZUIDBER_Row
              If (CommonFunctions.Compare.[String](.VALUEDB, value) = False) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property Author_DESC() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim table As USERDATAENIDBERTable = CType(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
            If (rows.Count = 0) Then
              result = CType(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              table.AddRow(result)
            Else
              result = CType(rows(0), S017View.USERDATAENIDBERTable.USERDATAENIDBERRow)
            End If
            Return result
          End Get
        End Property

        Public Property LastModifiedBy() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATAENIDBER_Row
              If (CommonFunctions.Compare.[String](.VALUEDB, value) = False) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        Public ReadOnly Property AEQUIVALENTTO_Row() As AEQUIVALENTTOTable.AEQUIVALENTTORow
          Get
            Dim result As AEQUIVALENTTOTable.AEQUIVALENTTORow
            Dim table As AEQUIVALENTTOTable = CType(MyBase.GetSafeChildTableProperties("AEQUIVALENTTO"), AEQUIVALENTTOTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)
            If (rows.Count = 0) Then
              result = CType(table.NewRow, AEQUIVALENTTOTable.AEQUIVALENTTORow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              table.AddRow(result)
            Else
              result = CType(rows(0), S017View.AEQUIVALENTTOTable.AEQUIVALENTTORow)
            End If
            Return result
          End Get
        End Property

        Public Property AEQUIVALENTTO() As String
          Get
            Return Me.AEQUIVALENTTO_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With AEQUIVALENTTO_Row
              If (CommonFunctions.Compare.[String](.VALUEDB, value) = False) Then
                .VALUEDB = value : .VALUE = value
                .VALUE1 = Nothing : .VALUE2 = Nothing : .VALUE3 = Nothing : .VALUE4 = Nothing : .VALUE5 = Nothing
              End If
            End With
          End Set
        End Property

        Public ReadOnly Property AEQUIVALENTTO_DESC() As String
          Get
            Return Me.AEQUIVALENTTO_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' <para>Data table AEQUIVALENTTO</para>
    ''' </summary>
    Public Class AEQUIVALENTTOTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("AEQUIVALENTTO")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
        Me.VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
        Me.VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
        Me.VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
        Me.VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      Public Sub New(ByVal parentTable As S017Table)
        MyBase.New("AEQUIVALENTTO", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
        Me.VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
        Me.VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
        Me.VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
        Me.VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
        Me.AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New AEQUIVALENTTOTable)
      End Function

      Protected Sub AddColumns()
        Columns.Add(Me.PKEYColumn)
        Columns.Add(Me.REFPKEYColumn)
        Columns.Add(Me.IDXColumn)
        Columns.Add(Me.VALUEColumn)
        Columns.Add(Me.VALUEFICColumn)
        Columns.Add(Me.VALUEQMODEColumn)
        Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Columns.Add(Me.VALUEDBColumn)
        Columns.Add(Me.VALUE1Column) : Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "REFCAP"
        Columns.Add(Me.VALUE2Column) : Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "DATCAP"
        Columns.Add(Me.VALUE3Column) : Me.VALUE3Column.ExtendedProperties.Item("ColFunction") = "TOOLTIP"
        Columns.Add(Me.VALUE4Column) : Me.VALUE4Column.ExtendedProperties.Item("ColFunction") = "WITHDATE"
        Columns.Add(Me.VALUE5Column) : Me.VALUE5Column.ExtendedProperties.Item("ColFunction") = "WITHREF"
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New AEQUIVALENTTORow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(AEQUIVALENTTOTable.AEQUIVALENTTORow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.tabRelationExplicit
        End Get
      End Property

      ''' <summary>
      ''' <para>Table AEQUIVALENTTO row</para>
      ''' </summary>
      Public Class AEQUIVALENTTORow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As AEQUIVALENTTOTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return Me.[Get](CType(Me._container, AEQUIVALENTTOTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, AEQUIVALENTTOTable).VALUE5Column, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' <para>Data table USERDATZUIDBER</para>
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      Public Sub New(ByVal parentTable As S017Table)
        MyBase.New("USERDATZUIDBER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Me.AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATZUIDBERTable)
      End Function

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

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.tabRelationExplicit
        End Get
      End Property

      ''' <summary>
      ''' <para>Table USERDATZUIDBER row</para>
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' <para>Data table USERDATAENIDBER</para>
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

        Me.AddColumns()
        Me.InitClass()

      End Sub

      Public Sub New(ByVal parentTable As S017Table)
        MyBase.New("USERDATAENIDBER", parentTable)
        Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
        Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
        Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
        Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
        Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
        Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        Me.AddColumns()
        Me.InitClass()

      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New USERDATAENIDBERTable)
      End Function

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

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.tabRelationExplicit
        End Get
      End Property

      ''' <summary>
      ''' <para>Table USERDATAENIDBER row</para>
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.[Get](CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.[Set](CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class S017RowView
      Inherits ObroFen.Data.ModelRowView

      <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
      Public Property S017_BEZEICHNUNG() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).S017_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CAPTIONDATE")> _
      Public Property S017_CAPTIONDATE() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_CAPTIONDATEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).S017_CAPTIONDATEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CAPTIONREF")> _
      Public Property S017_CAPTIONREF() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_CAPTIONREFColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).S017_CAPTIONREFColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CAPTIONREFDATE")> _
      Public Property S017_CAPTIONREFDATE() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_CAPTIONREFDATEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).S017_CAPTIONREFDATEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PKEY")> _
      Public Property S017_PKEY() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_PKEYColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).S017_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TOOLTIPTEXT")> _
      Public Property S017_TOOLTIPTEXT() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_TOOLTIPTEXTColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).S017_TOOLTIPTEXTColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("WITHDATE")> _
      Public Property S017_WITHDATE() As Short
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_WITHDATEColumn)
        End Get
        Set(ByVal value As Short)
          MyBase.[Set](CType(Me._container, S017View).S017_WITHDATEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("WITHREFERENCE")> _
      Public Property S017_WITHREFERENCE() As Short
        Get
          Return MyBase.[Get](CType(Me._container, S017View).S017_WITHREFERENCEColumn)
        End Get
        Set(ByVal value As Short)
          MyBase.[Set](CType(Me._container, S017View).S017_WITHREFERENCEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_DESC")> _
      Public Property AEQUIVALENTTO_VALUE() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUE1")> _
      Public Property AEQUIVALENTTO_VALUE1() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUE1Column)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUE2")> _
      Public Property AEQUIVALENTTO_VALUE2() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUE2Column)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUE3")> _
      Public Property AEQUIVALENTTO_VALUE3() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUE3Column)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUE4")> _
      Public Property AEQUIVALENTTO_VALUE4() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUE4Column)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUE4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUE5")> _
      Public Property AEQUIVALENTTO_VALUE5() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUE5Column)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUE5Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO")> _
      Public Property AEQUIVALENTTO_VALUEDB() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUEFIC")> _
      Public Property AEQUIVALENTTO_VALUEFIC() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUEINFOCONDPARAM")> _
      Public Property AEQUIVALENTTO_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("AEQUIVALENTTO_VALUEQMODE")> _
      Public Property AEQUIVALENTTO_VALUEQMODE() As String
        Get
          Return MyBase.[Get](CType(Me._container, S017View).AEQUIVALENTTO_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](CType(Me._container, S017View).AEQUIVALENTTO_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
